CREATE TABLE [dbo].[M_25_医薬品] (
    [HOT13]      NVARCHAR (13)  NOT NULL,
    [告示名称]   NVARCHAR (120) NULL,
    [包装形態]   NVARCHAR (16)  NULL,
    [包装単位数] NVARCHAR (12)  NULL,
    [区分]       NVARCHAR (2)   NULL,
    [製造会社]   NVARCHAR (255) NULL,
    [販売会社]   NVARCHAR (255) NULL,
    CONSTRAINT [PK_M_25_医薬品] PRIMARY KEY ([HOT13])
);
