-- Schema of the IMAGEDATABASE database that ImageDB.designer.vb maps.
-- Run it in an empty IMAGEDATABASE database (see README.md).

CREATE TABLE dbo.Users (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    UserName NVARCHAR(50) NULL
);

CREATE TABLE dbo.Album (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name NVARCHAR(100) NOT NULL,
    ImagePath NVARCHAR(255) NOT NULL,
    Description NVARCHAR(100) NULL,
    CreationDate DATETIME NULL,
    UserId INT NULL REFERENCES Users (Id),
    IsTemporary BIT NULL
);

CREATE TABLE dbo.PictureMetadata (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    AlbumId INT NULL REFERENCES Album (Id),
    Path NVARCHAR(255) NOT NULL
);
