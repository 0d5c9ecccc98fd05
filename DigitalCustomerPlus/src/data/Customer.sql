-- Customer.mdb (data folder): customers and their vehicles, shared by the Customer Manager,
-- the Parts Manager's work orders and ElraVex's CustomerUpdate. No seed rows.

CREATE TABLE Customer (
    ID            INTEGER PRIMARY KEY AUTOINCREMENT,
    FirstName     TEXT NOT NULL DEFAULT '',
    LastName      TEXT NOT NULL DEFAULT '',
    StreetAddress TEXT NOT NULL DEFAULT '',
    City          TEXT NOT NULL DEFAULT '',
    Province      TEXT NOT NULL DEFAULT '',
    AreaCode      TEXT NOT NULL DEFAULT '',  -- postal code
    HomePhone     TEXT NOT NULL DEFAULT '',
    WorkPhone     TEXT NOT NULL DEFAULT '',
    CellPhone     TEXT NOT NULL DEFAULT '',
    EMail         TEXT NOT NULL DEFAULT '',
    Notes         TEXT NOT NULL DEFAULT ''
);

-- The due dates are NULL when not given. ReminderSent marks a due oil change/service whose
-- reminder has gone out; AddAuto sets it back to False when a due date changes.
CREATE TABLE CustomerAuto (
    ID            INTEGER PRIMARY KEY AUTOINCREMENT,
    CustomerID    INT NOT NULL,
    VinNumber     TEXT NOT NULL DEFAULT '',
    LicensePlate  TEXT NOT NULL DEFAULT '',
    AutoYear      TEXT NOT NULL DEFAULT '',
    Make          TEXT NOT NULL DEFAULT '',
    Model         TEXT NOT NULL DEFAULT '',
    Colour        TEXT NOT NULL DEFAULT '',
    Odometer      TEXT NOT NULL DEFAULT '',
    OilChangeDue  DATETIME,
    LastOilChange DATETIME,
    ServiceDue    DATETIME,
    LastService   DATETIME,
    Notes         TEXT NOT NULL DEFAULT '',
    ReminderSent  BIT NOT NULL DEFAULT 0
);
