-- The tables of the vcad database, their columns in the order the program reads them from SELECT *.
CREATE TABLE IF NOT EXISTS publiccalls (
    User VARCHAR(255),
    CallType VARCHAR(255),
    TimeDate VARCHAR(255),
    UnitsInvolved VARCHAR(255),
    Details TEXT
);

CREATE TABLE IF NOT EXISTS Calls (
    CallType VARCHAR(255),
    CaseNumber VARCHAR(255),
    Details TEXT,
    TimeDate VARCHAR(255),
    UnitsInvolved VARCHAR(255)
);

CREATE TABLE IF NOT EXISTS BOLOs (
    TimeDate VARCHAR(255),
    IssuedBy VARCHAR(255),
    Details TEXT
);

CREATE TABLE IF NOT EXISTS Units (
    Status VARCHAR(255),
    UnitType VARCHAR(255),
    UnitNumber VARCHAR(255),
    Alias VARCHAR(255)
);
