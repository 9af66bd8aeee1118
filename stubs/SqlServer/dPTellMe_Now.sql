-- Central catalog dPTellMe_Now (schema only, no rows): the licence activations the player reports.
-- Served by the SQL Server stand-in (stubs/SqlServer); T-SQL that SQL Server runs too.

CREATE TABLE ThatsWhatItIs (
    ID int IDENTITY(1,1) PRIMARY KEY, MemberID nvarchar(50), MacAddress nvarchar(50), LicUsed bit DEFAULT 0,
    Version nvarchar(20), FolioNumber nvarchar(50)
);
