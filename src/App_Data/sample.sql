-- Sample data: 0501234567 is shared by four patients (a VIP, a VVIP, one with a follow-up due);
-- 0559876543 is one patient's, with visits and appointments; 0521112222 is shared by twelve (two pages of the list).
INSERT INTO insurance_companies VALUES ('DAMAN', 'Daman National Health Insurance'), ('AXA', 'AXA Gulf');
INSERT INTO doctors VALUES ('D01', 'Dr. Sara Haddad'), ('D02', 'Dr. Omar Nasser');
INSERT INTO clinics VALUES ('GEN', 'General Practice'), ('CAR', 'Cardiology');
INSERT INTO patients (ptno, salutation, ptfullname, ptmobile, ptphone, ptemail, ptdob, ptgender, inc_code, ptcivilcardno, ptaddress1, ptaddress2, ptcity, ptnationality, pttype) VALUES
    ('P1001', 'Mr.', 'Ahmed Al Mansoori', '0501234567', '026661234', 'ahmed@example.com', '1975-03-14', 'Male', 'DAMAN', '784-1975-1234567-1', 'Villa 12', 'Khalifa City', 'Abu Dhabi', 'Emirati', 'VI'),
    ('P1002', 'Mrs.', 'Mariam Al Mansoori', '0501234567', '026661234', NULL, '1980-07-02', 'Female', 'DAMAN', '784-1980-2345678-2', 'Villa 12', 'Khalifa City', 'Abu Dhabi', 'Emirati', 'VV'),
    ('P1003', NULL, 'Khalid Al Mansoori', '0501234567', NULL, NULL, '2008-11-20', 'Male', NULL, NULL, NULL, NULL, NULL, 'Emirati', 'GN'),
    ('P1004', 'Ms.', 'Noura Al Mansoori', '0501234567', NULL, NULL, '2012-05-09', 'Female', 'AXA', NULL, 'Villa 12', NULL, 'Abu Dhabi', 'Emirati', 'GN'),
    ('P2001', 'Mr.', 'Rajesh Kumar', '0559876543', '042223344', 'rajesh@example.com', '1968-01-30', 'Male', 'AXA', '784-1968-3456789-3', 'Flat 305, Al Nahda Tower', 'Al Nahda', 'Dubai', 'Indian', 'GN');
INSERT INTO visits (ptno, vsd_date, doc_code, mhc_code, vsc_fees, vsc_followup) VALUES
    ('P1003', '2026-10-05 10:00', 'D01', 'GEN', 'Y', 'Y'),
    ('P2001', '2026-02-11 09:30', 'D02', 'CAR', 'Y', 'N'),
    ('P2001', '2026-05-20 11:00', 'D02', 'CAR', 'N', 'N'),
    ('P2001', '2026-08-03 16:15', 'D01', 'GEN', 'Y', 'N'),
    ('P2001', '2026-11-24 10:45', 'D02', 'CAR', 'Y', 'N');
INSERT INTO appointments (ptno, ptd_datetime, serialno, doc_code, mhc_code, status, ptc_remarks) VALUES
    ('P2001', '2026-08-03 16:00', 7, 'D01', 'GEN', 'Visited', 'Fever'),
    ('P2001', '2026-11-24 10:30', 3, 'D02', 'CAR', 'Visited', 'Review of ECG'),
    ('P2001', '2026-12-01 09:00', 2, 'D02', 'CAR', 'Cancelled', 'Patient travelling');
INSERT INTO patients (ptno, ptfullname, ptmobile, ptgender, ptnationality)
    SELECT 'P30' || lpad(n::text, 2, '0'), 'Staff Member ' || n, '0521112222', 'Male', 'Emirati' FROM generate_series(1, 12) n;
