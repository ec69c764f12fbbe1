-- The diary's database. ModGeneral.CnString makes Calendar.db from this file where it doesn't exist.
-- FDate is a Solar Hijri date, text "yyyy/MM/dd".

-- The notes: one a date.
CREATE TABLE Calendar (
    RowID INTEGER PRIMARY KEY AUTOINCREMENT,
    FDate TEXT NOT NULL,
    Des TEXT
);

-- What a date marks; Vacation is 1 where the date is a holiday.
CREATE TABLE Events (
    FDate TEXT NOT NULL,
    Des TEXT,
    Vacation INTEGER NOT NULL DEFAULT 0
);
