-- The library templates. The build runs this through the sqlite3 tool into Structure_9.mdb and
-- Structure7.mdb beside the program, setting each one's Config Version; CreateNewLibrary copies
-- Structure_9.mdb to start a new library, and ConvertDatabase rebuilds a library on either.
-- Tables and columns are the ones dsAML declares. Text columns compare without regard to case,
-- as the Jet engine did, so grouping, joins and keys treat "DVD" and "dvd" alike.

CREATE TABLE Main (
    MainID INTEGER PRIMARY KEY AUTOINCREMENT,
    [Insertion Date] DATETIME,
    Title TEXT COLLATE NOCASE,
    Artist TEXT COLLATE NOCASE,
    Category TEXT COLLATE NOCASE,
    [Media Type] TEXT COLLATE NOCASE,
    [Catalog Number] TEXT COLLATE NOCASE,
    [Media Date] DATETIME,
    Pieces INTEGER DEFAULT 1,
    Value DOUBLE DEFAULT 0,
    [Industry Rating] TEXT COLLATE NOCASE,
    [Personal Rating] INTEGER DEFAULT 0,
    Location TEXT COLLATE NOCASE,
    [On Loan To] TEXT COLLATE NOCASE,
    [Loan Date] DATETIME,
    [Due Back Date] DATETIME,
    [Times Borrowed] INTEGER DEFAULT 0,
    Notes TEXT COLLATE NOCASE
);

CREATE TABLE People (
    [Display Name] TEXT COLLATE NOCASE PRIMARY KEY,
    [First Name] TEXT COLLATE NOCASE,
    [Last Name] TEXT COLLATE NOCASE,
    Email TEXT COLLATE NOCASE,
    Phone TEXT COLLATE NOCASE,
    Address1 TEXT COLLATE NOCASE,
    Address2 TEXT COLLATE NOCASE,
    City TEXT COLLATE NOCASE,
    State TEXT COLLATE NOCASE,
    Zip TEXT COLLATE NOCASE,
    Notes TEXT COLLATE NOCASE
);

CREATE TABLE LoanHistory (
    ID INTEGER PRIMARY KEY AUTOINCREMENT,
    Date DATETIME,
    [Catalog Number] TEXT COLLATE NOCASE,
    [Transaction] TEXT COLLATE NOCASE,
    Borrower TEXT COLLATE NOCASE
);

CREATE TABLE Categories (Category TEXT COLLATE NOCASE PRIMARY KEY);

CREATE TABLE MediaTypes (MediaType TEXT COLLATE NOCASE PRIMARY KEY);

-- One row. Version is its key, so the row can be updated without an extra ID column.
CREATE TABLE Config (
    Version DOUBLE PRIMARY KEY,
    LibraryName TEXT,
    LibrarianName TEXT,
    LibrarianEmail TEXT,
    Created DATETIME,
    Notes TEXT,
    UseSecurity BIT DEFAULT 0,
    BrowsePassword TEXT,
    EditPassword TEXT,
    EditDelete BIT DEFAULT 0,
    AdminPassword TEXT
);

INSERT INTO Config VALUES (9, '', '', '', datetime('now', 'localtime'), '', 0, '', '', 0, '');

INSERT INTO Categories VALUES ('Action'), ('Children'), ('Comedy'), ('Documentary'), ('Drama'),
    ('Fiction'), ('Music'), ('Non-Fiction'), ('Reference');

INSERT INTO MediaTypes VALUES ('Blu-ray'), ('Book'), ('Cassette'), ('CD'), ('DVD'), ('Magazine'),
    ('VHS'), ('Video Game'), ('Vinyl Record');
