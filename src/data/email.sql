-- Manager's email template: copied to saves\<user>.pyr for each manager by a new game.
-- Emails as CNewSeason, frmMenuTop (dividends) and frmOffice read and write it; Notes for frmNotes.
CREATE TABLE Emails (ID INTEGER PRIMARY KEY NOT NULL, "From" TEXT NOT NULL DEFAULT '', Subject TEXT NOT NULL DEFAULT '', Message TEXT NOT NULL DEFAULT '', Day INTEGER NOT NULL DEFAULT 0, UserID INTEGER NOT NULL DEFAULT 0, ActionNeeded INTEGER NOT NULL DEFAULT 0, ActionTaken INTEGER NOT NULL DEFAULT 0, "Read" INTEGER NOT NULL DEFAULT 0, Player INTEGER NOT NULL DEFAULT 0, TeamID INTEGER NOT NULL DEFAULT 0, Type TEXT NOT NULL DEFAULT '');
CREATE TABLE Notes (Note TEXT NOT NULL DEFAULT '');
