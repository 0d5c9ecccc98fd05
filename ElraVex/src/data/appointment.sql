-- appointment.mdb (Application.StartupPath): the day diary of the Appointment form and the
-- reminders that main_window's Timer2 shows. No seed rows: every row is written by a form.

-- One row per day and half-hour slot (aptime 800, 830 ... 2030), kept unique by the form.
CREATE TABLE Appointments (
    apdate    DATETIME NOT NULL,
    aptime    INT NOT NULL,
    apmessage TEXT NOT NULL DEFAULT ''
);

-- One row per day and task box (tId 1-5); saveTask inserts the row, then only updates it.
CREATE TABLE Tasks (
    tDate DATETIME NOT NULL,
    tId   INT NOT NULL,
    tText TEXT NOT NULL DEFAULT '',
    tDone BIT NOT NULL DEFAULT 0
);

-- Written by the Reminder form (rFlag False), shown on rDate once rTime has passed.
-- rTime is text that DateTime.Parse reads, e.g. "2:30 PM".
CREATE TABLE Reminders (
    ID       INTEGER PRIMARY KEY AUTOINCREMENT,
    rDate    DATETIME NOT NULL,
    rTime    TEXT NOT NULL DEFAULT '',
    rMessage TEXT NOT NULL DEFAULT '',
    rFlag    BIT NOT NULL DEFAULT 0
);
