IF OBJECT_ID('FMK.Configuration') IS NULL
CREATE TABLE FMK.Configuration ([Key] nvarchar(100) NOT NULL, [Value] nvarchar(max) NULL, UserName nvarchar(100) NOT NULL DEFAULT '', PRIMARY KEY ([Key], UserName))
