-- The tables of the patient look-up, its view and the hospital's settings row.
CREATE TABLE insurance_companies (
    inc_code varchar(10) PRIMARY KEY,
    inc_desc varchar(100) NOT NULL
);

CREATE TABLE patients (
    ptno varchar(20) PRIMARY KEY,
    salutation varchar(10),
    ptfullname varchar(100) NOT NULL,
    ptmobile varchar(25),
    ptphone varchar(20),
    ptemail varchar(70),
    ptdob date,
    ptgender varchar(10),
    inc_code varchar(10) REFERENCES insurance_companies,
    ptcivilcardno varchar(20),
    ptaddress1 varchar(100),
    ptaddress2 varchar(100),
    ptcity varchar(50),
    ptnationality varchar(50),
    pttype char(2) NOT NULL DEFAULT 'GN' -- GN general, VI VIP, VV VVIP
);
CREATE INDEX patients_ptmobile ON patients (ptmobile);

CREATE TABLE doctors (
    doc_code varchar(10) PRIMARY KEY,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE clinics (
    mhc_code varchar(10) PRIMARY KEY,
    mhc_alias varchar(50) NOT NULL
);

CREATE TABLE visits (
    vsc_id serial PRIMARY KEY,
    ptno varchar(20) NOT NULL REFERENCES patients,
    vsd_date timestamp NOT NULL,
    doc_code varchar(10) REFERENCES doctors,
    mhc_code varchar(10) REFERENCES clinics,
    vsc_fees char(1) NOT NULL DEFAULT 'Y',
    vsc_followup char(1) NOT NULL DEFAULT 'N' -- Y: a follow-up visit is due
);

CREATE TABLE appointments (
    app_id serial PRIMARY KEY,
    ptno varchar(20) NOT NULL REFERENCES patients,
    ptd_datetime timestamp NOT NULL,
    serialno integer,
    doc_code varchar(10) REFERENCES doctors,
    mhc_code varchar(10) REFERENCES clinics,
    status varchar(20) NOT NULL,
    ptc_remarks varchar(200)
);

CREATE TABLE hospital_settings (
    appointment_mode integer NOT NULL, -- 0: appointments have a time
    timeformat_cas varchar(2) NOT NULL -- 12 or 24
);
INSERT INTO hospital_settings VALUES (0, '12');

-- A patient as the look-up shows it: age from the date of birth, the address in one line,
-- and the follow-up flag of the latest visit.
CREATE VIEW vw_patients AS
SELECT p.ptno, p.salutation, p.ptfullname, p.ptmobile, p.ptphone, p.ptemail,
       date_part('year', age(p.ptdob))::integer AS ptage, p.ptgender, p.inc_code, i.inc_desc, p.ptcivilcardno,
       NULLIF(concat_ws(', ', p.ptaddress1, p.ptaddress2, p.ptcity), '') AS addressall, p.ptnationality, p.pttype,
       COALESCE((SELECT v.vsc_followup FROM visits v WHERE v.ptno = p.ptno ORDER BY v.vsd_date DESC LIMIT 1), 'N') AS vsc_followup
FROM patients p LEFT JOIN insurance_companies i ON i.inc_code = p.inc_code;
