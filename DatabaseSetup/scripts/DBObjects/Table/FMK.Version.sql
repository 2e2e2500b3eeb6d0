IF OBJECT_ID('FMK.Version') IS NULL
CREATE TABLE FMK.Version (Major int NOT NULL, Minor int NOT NULL, Build int NOT NULL, Revision int NOT NULL, Kind int NOT NULL)
