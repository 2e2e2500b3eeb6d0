IF OBJECT_ID('ItemWithWrongDate') IS NULL
CREATE TABLE ItemWithWrongDate (DummyID int NOT NULL PRIMARY KEY, Title nvarchar(100) NULL, HeaderNumber nvarchar(50) NULL, [Date] datetime NULL, ShouldAdd bit NULL, FieldName nvarchar(128) NULL, TableName nvarchar(128) NULL, NewDate datetime NULL, ItemID int NULL, IDName nvarchar(128) NULL)
