IF OBJECT_ID('FMK.Configuration') IS NULL
CREATE TABLE FMK.Configuration ([Key] nvarchar(100) NOT NULL PRIMARY KEY, [Value] nvarchar(max) NULL)
