-- Stand-in for the rows that the hospital system's other modules fill (registration, admission, doctors,
-- nursing charts, blood bank): sample patients, admissions, doctors, vitals and blood bags.
INSERT INTO hospital VALUES ('H01', 1040);
INSERT INTO patient VALUES ('PT0001', 'JOHN MATHEW', 'M', current_date - interval '45 years 3 months'),
    ('PT0002', 'mary joseph', 'F', current_date - interval '8 years 1 month 12 days');
INSERT INTO doctor VALUES ('D01', 'Arun Kumar'), ('D02', 'Leela Menon');
INSERT INTO room VALUES ('R204', 'Second Floor, Room 204');
INSERT INTO bed VALUES ('B0204A', '204-A', 'NS 2 - Medical Ward', 'Semi Private', 'R204'),
    ('B0017', 'G-17', 'NS 1 - Paediatric Ward', 'General Ward', NULL);
INSERT INTO ipadmission VALUES ('IP2026001', 'PT0001', '2026-12-10 09:30', 'D01', 'B0204A'),
    ('IP2026002', 'PT0002', '2026-12-12 18:05', 'D02', 'B0017');
INSERT INTO vitals VALUES ('IP2026001', '2026-12-14 08:00', 37.2, 84, 18, 97, 124),
    ('IP2026001', '2026-12-15 08:00', 37.8, 92, 20, 96, 118),
    ('IP2026002', '2026-12-15 07:30', 38.1, 110, 24, 98, NULL);
INSERT INTO bloodbagstock VALUES ('BAG1001', '7', '2026-12-01', '2027-01-12'),
    ('BAG1002', '1', '2026-11-20', '2027-11-20'),
    ('BAG1003', '5', '2026-12-13', '2026-12-18');
