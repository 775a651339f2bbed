CREATE TABLE tbl_General_Information (
    Updated TEXT,
    NatEmis INTEGER,
    ProvinceCD INTEGER,
    Centres_Name TEXT,
    Region TEXT,
    District TEXT,
    Physical_StreetNo TEXT,
    Physical_Street TEXT,
    Physical_City TEXT,
    Physical_Code TEXT,
    Postal_Box TEXT,
    Postal_Town TEXT,
    Postal_Code TEXT,
    Telephone_Number TEXT,
    TeleFax_Number TEXT,
    Telephone_ManNumber TEXT,
    Email TEXT,
    CellPhone TEXT,
    Postal_Bag TEXT,
    post_office TEXT,
    physical_building TEXT,
    CentreType INTEGER,
    Municipality TEXT,
    Physical_Town TEXT,
    Postal_City TEXT,
    Longitude TEXT,
    Latitude TEXT
);

CREATE TABLE tbl_LogData (
    UserName TEXT,
    UserCode TEXT,
    TableName TEXT,
    NatEmis TEXT,
    LogDate TEXT
);
