-- Tables that the stand-in for the maker's libraries (stubs/Obredex) reads and writes and that src
-- does not name: users (sign-in row, mail settings), exchange rates, stock cards.
-- T-SQL as applied to SQL Server; the stand-in server (stubs/SqlServer) applies it to a new store.

CREATE TABLE dbo.KULLANICILAR (
    KULKOD nvarchar(40) NOT NULL PRIMARY KEY,
    KULADI nvarchar(100) NULL,
    KULMAILADI nvarchar(100) NULL,
    KULMAIL nvarchar(100) NULL,
    KULMAILSIFRE nvarchar(100) NULL,
    KULMAILPORT int NULL,
    KULMAILHOST nvarchar(100) NULL,
    KULMAILSSL bit NULL DEFAULT (0),
    KULMAILIMZA nvarchar(260) NULL
)
GO

INSERT INTO dbo.KULLANICILAR (KULKOD, KULADI, KULMAILADI, KULMAIL, KULMAILSIFRE, KULMAILPORT, KULMAILHOST, KULMAILSSL, KULMAILIMZA)
VALUES (N'ADMIN', N'ADMIN', N'DrameVia', N'admin@drame.local', N'', 0, N'', 0, N'src/Resources/blank.png')
GO

CREATE TABLE dbo.DOVIZKUR (
    DOVKURID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DOVKURKOD nvarchar(10) NULL,
    DOVKURADI nvarchar(50) NULL,
    DOVKURTAR datetime NULL,
    DOVKURALIS decimal(18,4) NULL,
    DOVKURSATIS decimal(18,4) NULL
)
GO

CREATE TABLE dbo.STKKART (
    STKKOD nvarchar(35) NOT NULL PRIMARY KEY,
    STKCINS nvarchar(200) NULL,
    STKBRM nvarchar(10) NULL
)
GO
