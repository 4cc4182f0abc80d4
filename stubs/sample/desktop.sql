-- Rows of the sample desktop database (PFL2.mdb); the start command runs this after the shell script.
INSERT INTO tblAcftType VALUES (3, 'PA28', 0, 0, 0, 0, 0, 0, 0, 0, 4, 'Piper', 'Piper Cherokee');
INSERT INTO tblAnnualTotals VALUES (2, 'B', 40, 2024, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO tblAuxFlightTime VALUES (3, 7, 0, 0, 20, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
INSERT INTO tblCurrencyInfo VALUES (2, 3, 3, 1, 90, 3, 1, 180, 6);
INSERT INTO tblEventAcc VALUES (3, 0, 3, 7, 2, 1);
INSERT INTO tblEventInfo VALUES (3, 'NVG', 3, 'Night Vision Goggles');
INSERT INTO tblEventType VALUES (3, 'Night');
INSERT INTO tblFlightLogPPC VALUES (7, 80, 1, 0, 0, '2024-11-02 00:00:00', '1899-12-30 16:20:00', '1899-12-30 15:10:00', '1899-12-30 16:10:00', '1899-12-30 15:00:00', 1, 0, 1, 1, 3, 'Self', 30, 'Pattern work', 0, 'N28PA', 0, 'DSK007');
INSERT INTO tblICAO VALUES (1, 'Dover AFB', '2024-11-02 00:00:00', 'KDOV', '39.13N 75.47W');
INSERT INTO tblOPRData VALUES (3, 0, 0, 7);
INSERT INTO tblPeriodName VALUES (1, 'Month', 'Mo'), (2, 'Quarter', 'Qtr'), (3, 'Half', 'Half'), (4, 'Year', 'Yr'), (5, 'Two Years', '2Yr'), (6, 'Custom', 'Cust');
INSERT INTO tblUserPref VALUES (1, 'Name=Desk Pilot');
