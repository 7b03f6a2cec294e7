' Adds the drug given on the command line to the drug master, then prints the drug master, one line a drug.
Module Program
    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: Example HOT13 name [packaging] [units] [category] [maker] [seller]")
            Return 2
        End If
        Dim values(6) As String
        Array.Copy(args, values, Math.Min(args.Length, values.Length))
        Dim adapter As New M_25_医薬品TableAdapter()
        Try
            adapter.Insert(values(0), values(1), values(2), values(3), values(4), values(5), values(6))
        Catch ex As SqlException
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Dim drugs As New KPS_DBDataSet()
        adapter.Fill(drugs.M_25_医薬品)
        For Each drug As KPS_DBDataSet.M_25_医薬品Row In drugs.M_25_医薬品
            Console.WriteLine(String.Join(" | ", drug.ItemArray))
        Next
        Return 0
    End Function
End Module
