-- Rows of the sample device database (PFL2.cdb); the start command runs this after the shell script.
INSERT INTO tblAcftType VALUES (1, 'C172', 0, 0, 0, 0, 0, 0, 0, 0, 4, 'Cessna', 'Cessna 172 Skyhawk'), (2, 'C5', 0, 1, 0, 1, 1, 1, 1, 0, 6, 'Lockheed', 'Lockheed C-5 Galaxy');
INSERT INTO tblAnnualTotals VALUES (1, 'A', 120, 2025, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20);
INSERT INTO tblAuxFlightTime VALUES (1, 1, 0, 0, 12, 0, 0, 0, 0, 14, 0, 0, 0, 0, 0), (2, 2, 0, 0, 0, 0, 0, 3, 25, 0, 0, 0, 0, 0, 5);
INSERT INTO tblCurrencyInfo VALUES (1, 1, 1, 3, 90, 1, 6, 180, 2);
INSERT INTO tblEventAcc VALUES (1, 1, 1, 1, 1, 1), (2, 0, 2, 2, 3, 2);
INSERT INTO tblEventInfo VALUES (1, 'LDG', 1, 'Landing'), (2, 'APP', 2, 'Approach');
INSERT INTO tblEventType VALUES (1, 'Landings'), (2, 'Approaches');
INSERT INTO tblFlightLogPPC VALUES
 (1, 95, 1, 0, 0, '2025-03-05 00:00:00', '2025-03-05 10:40:00', '2025-03-05 09:15:00', '2025-03-05 10:30:00', '2025-03-05 09:05:00', 1, 0, 1, 2, 1, 'Smith', 0, 'Local flight', 0, 'N172SP', 0, 'PFL101'),
 (2, 310, 0, 0, 1, '2025-03-07 00:00:00', '2025-03-07 18:20:00', '2025-03-07 13:35:00', '2025-03-07 18:05:00', '2025-03-07 13:10:00', 1, 60, 2, 3, 2, 'Jones, Brown', 45, 'Cargo run', 0, '70-0461', 1, 'RCH202');
INSERT INTO tblICAO VALUES (1, 'Dover AFB', '2025-03-07 00:00:00', 'KDOV', '39.13N 75.47W'), (2, 'Travis AFB', '2025-03-07 00:00:00', 'KSUU', '38.26N 121.93W'), (3, 'Ramstein AB', '2025-03-05 00:00:00', 'ETAR', '49.44N 7.60E');
INSERT INTO tblOPRData VALUES (1, 0, 2, 1), (2, 12000, 4, 2);
INSERT INTO tblPeriodName VALUES (1, 'Month', 'Mo'), (2, 'Quarter', 'Qtr'), (3, 'Half', 'Half'), (4, 'Year', 'Yr'), (5, 'Two Years', '2Yr'), (9, 'Custom', 'Cust');
INSERT INTO tblUserPref VALUES (1, 'Name=Pat Pilot'), (2, 'Units=NM');
