-- Cottages database: the tables that the Cottage Information System reads, with invented rows.
CREATE TABLE Beds (
    BedType VARCHAR(10) NOT NULL PRIMARY KEY,
    BedCode VARCHAR(50) NULL,
    WeekendRate MONEY NULL,
    WeekdayRate MONEY NULL
);

CREATE TABLE Rooms (
    Room VARCHAR(10) NOT NULL PRIMARY KEY,
    BedCode VARCHAR(50) NULL,
    Jacuzzi BIT NOT NULL,
    [Private Access] BIT NOT NULL,
    Fireplace BIT NOT NULL
);

CREATE TABLE Guests (
    [Last Name] VARCHAR(15) NULL,
    [First Name] VARCHAR(25) NULL,
    Street VARCHAR(50) NULL,
    City VARCHAR(25) NULL,
    State VARCHAR(2) NULL,
    Zip VARCHAR(10) NULL,
    Phone VARCHAR(12) NOT NULL PRIMARY KEY,
    email VARCHAR(30) NULL,
    [Last Visit Date] VARCHAR(50) NULL,
    Room VARCHAR(50) NULL
);

INSERT INTO Beds (BedType, BedCode, WeekendRate, WeekdayRate) VALUES ('King', 'K', 189.50, 149.00);
INSERT INTO Beds (BedType, BedCode, WeekendRate, WeekdayRate) VALUES ('Queen', 'Q', 159.00, 119.75);
INSERT INTO Beds (BedType, BedCode, WeekendRate, WeekdayRate) VALUES ('Twin', 'T', 99.00, 79.00);

INSERT INTO Rooms (Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES ('Lakeview', 'K', 1, 1, 1);
INSERT INTO Rooms (Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES ('Pinecrest', 'Q', 0, 1, 1);
INSERT INTO Rooms (Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES ('Miller''s', 'Q', 1, 0, 0);
INSERT INTO Rooms (Room, BedCode, Jacuzzi, [Private Access], Fireplace) VALUES ('Bunkhouse', 'T', 0, 0, 1);

INSERT INTO Guests VALUES ('Hadley', 'Irene', '14 Orchard Lane', 'Burlington', 'VT', '05401', '802-555-0141', 'ihadley@mail.example', '2026-08-14', 'Lakeview');
INSERT INTO Guests VALUES ('Okafor', 'Daniel', '9 Spruce Court', 'Concord', 'NH', '03301', '603-555-0178', 'dokafor@mail.example', '2026-07-02', 'Lakeview');
INSERT INTO Guests VALUES ('Trent', 'Marguerite', '301 River Road', 'Portland', 'ME', '04101', '207-555-0112', 'mtrent@mail.example', '2026-09-21', 'Pinecrest');
INSERT INTO Guests VALUES ('Varga', 'Tomas', '77 Hill Street', 'Albany', 'NY', '12207', '518-555-0190', 'tvarga@mail.example', '2026-05-30', 'Miller''s');
INSERT INTO Guests VALUES ('Quinlan', 'Rosa', '5 Harbor Way', 'Salem', 'MA', '01970', '978-555-0166', 'rquinlan@mail.example', '2026-10-11', 'Miller''s');
INSERT INTO Guests VALUES ('Ellery', 'Jonah', '60 Birch Road', 'Keene', 'NH', '03431', '603-555-0125', 'jellery@mail.example', '2025-12-28', NULL);
