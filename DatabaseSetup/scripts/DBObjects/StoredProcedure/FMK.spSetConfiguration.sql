IF OBJECT_ID('FMK.spSetConfiguration') IS NOT NULL DROP PROCEDURE FMK.spSetConfiguration
GO
CREATE PROCEDURE FMK.spSetConfiguration @Key nvarchar(100), @Value nvarchar(max)
AS
BEGIN
    DELETE FROM FMK.Configuration WHERE [Key] = @Key AND UserName = '';
    INSERT INTO FMK.Configuration ([Key], [Value]) VALUES (@Key, @Value);
END
