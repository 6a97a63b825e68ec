-- The tables the business objects read and write. The program runs this at every start;
-- a table is made only when it is missing.
CREATE TABLE IF NOT EXISTS Documents (
    DocumentID INTEGER PRIMARY KEY AUTOINCREMENT,
    ShelfID INTEGER,
    DocumentTypeID INTEGER,
    CategoryID INTEGER,
    ShelvedAt NVARCHAR(255),
    DocumentRating INTEGER,
    FileName NVARCHAR(255),
    FolderPath NVARCHAR(255),
    FullName NVARCHAR(255),
    Title NVARCHAR(255),
    Subject NVARCHAR(255),
    Author NVARCHAR(255),
    CreationDate DATETIME,
    ModificationDate DATETIME,
    Producer NVARCHAR(255),
    Keywords NVARCHAR(255),
    Pages INTEGER,
    ThumbNail NVARCHAR(255),
    Year INTEGER,
    Notes NTEXT,
    LastIndexDate DATETIME
);
CREATE TABLE IF NOT EXISTS Folders (
    FolderID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name NVARCHAR(255),
    ParentID INTEGER
);
CREATE TABLE IF NOT EXISTS Categories (
    CategoryID INTEGER PRIMARY KEY AUTOINCREMENT,
    CategoryName NVARCHAR(255),
    Description NVARCHAR(255)
);
CREATE TABLE IF NOT EXISTS Keywords (
    KeywordID INTEGER PRIMARY KEY AUTOINCREMENT,
    Name NVARCHAR(255),
    Description NVARCHAR(255)
);
