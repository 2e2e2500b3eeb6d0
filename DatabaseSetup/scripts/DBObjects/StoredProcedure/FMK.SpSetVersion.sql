IF OBJECT_ID('FMK.SpSetVersion') IS NOT NULL DROP PROCEDURE FMK.SpSetVersion
GO
CREATE PROCEDURE FMK.SpSetVersion @Major int, @Minor int, @Build int, @Revision int, @Kind int
AS
BEGIN
    DELETE FROM FMK.Version;
    INSERT INTO FMK.Version (Major, Minor, Build, Revision, Kind) VALUES (@Major, @Minor, @Build, @Revision, @Kind);
END
