-- The PKXDRacks catalog: run in a new, empty catalog named PKXDRacks.
-- A location is free while Available is 'YES' and taken while it is 'NO'.
CREATE TABLE TBL_Locations (
    Location NVARCHAR(20) NOT NULL PRIMARY KEY,
    Available NVARCHAR(3) NOT NULL
);

-- StoreDate and PickDate hold the text that the program writes; PickDate is NULL while the
-- delivery is on a rack.
CREATE TABLE TBL_Records (
    StoreDate NVARCHAR(30) NOT NULL,
    Delivery NVARCHAR(16) NOT NULL,
    Plant NVARCHAR(8) NOT NULL,
    Location NVARCHAR(20) NOT NULL,
    PickDate NVARCHAR(30) NULL
);

INSERT INTO TBL_Locations (Location, Available) VALUES
    ('A-01', 'YES'), ('A-02', 'YES'), ('A-03', 'YES'), ('A-04', 'YES'),
    ('B-01', 'YES'), ('B-02', 'YES'), ('B-03', 'YES'), ('B-04', 'YES');
