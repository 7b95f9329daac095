-- In-Patient Search tables on PostgreSQL, in place of the original Oracle database. The page's
-- criteria are Oracle SQL and run as they are: TO_DATE and || are PostgreSQL's own, nvl is below.
DROP TABLE IF EXISTS IPADMISS, PATIENT, HOSPITALSETTINGS, NURSTATION, DOCTOR, HOSPITAL, SPECIALITY,
    SALUTATION, PATIENTTYPE, REGION, ORGANISATION, REFDOCTOR, REFHOSPITAL, TPA CASCADE;

CREATE OR REPLACE FUNCTION nvl(anyelement, anyelement) RETURNS anyelement
    AS 'SELECT COALESCE($1, $2)' LANGUAGE sql IMMUTABLE;

CREATE TABLE HOSPITAL (
    HO_CODE varchar(10) PRIMARY KEY,
    HOC_DESC varchar(100) NOT NULL
);

-- One row: the hospital that this site serves.
CREATE TABLE HOSPITALSETTINGS (
    HO_CODE varchar(10) NOT NULL REFERENCES HOSPITAL
);

CREATE TABLE SALUTATION (
    SA_CODE varchar(10) PRIMARY KEY,
    SAC_ALIAS varchar(20) NOT NULL
);

CREATE TABLE PATIENTTYPE (
    PT_CODE varchar(10) PRIMARY KEY,
    PTC_DESC varchar(50) NOT NULL
);

CREATE TABLE REGION (
    RG_CODE varchar(10) PRIMARY KEY,
    RGC_DESC varchar(50) NOT NULL,
    RGC_ACTIVE varchar(1) NOT NULL DEFAULT 'T'
);

CREATE TABLE ORGANISATION (
    OR_CODE varchar(10) PRIMARY KEY,
    ORC_DESC varchar(100) NOT NULL
);

CREATE TABLE SPECIALITY (
    SP_CODE varchar(10) PRIMARY KEY,
    SPC_DESC varchar(50) NOT NULL
);

CREATE TABLE DOCTOR (
    DO_CODE varchar(10) PRIMARY KEY,
    DOC_NAME varchar(100) NOT NULL,
    SP_CODE varchar(10) REFERENCES SPECIALITY,
    HO_CODE varchar(10) REFERENCES HOSPITAL
);

CREATE TABLE NURSTATION (
    NS_CODE varchar(10) PRIMARY KEY,
    NSC_DESC varchar(50) NOT NULL,
    HO_CODE varchar(10) NOT NULL REFERENCES HOSPITAL
);

CREATE TABLE REFHOSPITAL (
    RH_CODE varchar(10) PRIMARY KEY,
    RHC_DESC varchar(100) NOT NULL
);

CREATE TABLE REFDOCTOR (
    DO_CODE varchar(10) PRIMARY KEY,
    DOC_NAME varchar(100) NOT NULL,
    RH_CODE varchar(10) REFERENCES REFHOSPITAL
);

CREATE TABLE TPA (
    TP_CODE varchar(10) PRIMARY KEY,
    TPA_NAME varchar(100) NOT NULL
);

-- Names and address lines are stored in upper case, as the search compares them. The address
-- lines are joined with ||, which gives NULL if any is NULL: hence NOT NULL DEFAULT ''.
CREATE TABLE PATIENT (
    PT_NO varchar(10) PRIMARY KEY,
    SA_CODE varchar(10) REFERENCES SALUTATION,
    PTC_PTNAME varchar(100) NOT NULL,
    PTC_SEX varchar(1),
    PTD_DOB date,
    PTC_LOADD1 varchar(100) NOT NULL DEFAULT '',
    PTC_LOADD2 varchar(100) NOT NULL DEFAULT '',
    PTC_LOADD3 varchar(100) NOT NULL DEFAULT '',
    PTC_LOADD4 varchar(100) NOT NULL DEFAULT '',
    PTC_LOPHONE varchar(20),
    PTC_MOBILE varchar(20),
    PTC_EMPID varchar(20),
    PTC_OCCUPATION varchar(50),
    PT_CODE varchar(10) REFERENCES PATIENTTYPE,
    OR_CODE varchar(10) REFERENCES ORGANISATION,
    RG_CODE varchar(10) REFERENCES REGION
);

-- One row an admission. IPC_STATUS is NULL or 'N' while the patient is in (the Current IP List),
-- 'D' once discharged. IPD_DATE is a date, as TO_DATE in the criteria gives one.
CREATE TABLE IPADMISS (
    IP_NO varchar(12) PRIMARY KEY,
    PT_NO varchar(10) NOT NULL REFERENCES PATIENT,
    IPD_DATE date NOT NULL,
    IPC_STATUS varchar(1),
    IPD_DISCHARGE date,
    IPC_REASON varchar(200),
    DO_CODE varchar(10) REFERENCES DOCTOR,
    NS_CODE varchar(10) REFERENCES NURSTATION,
    IPC_BEDNO varchar(10),
    IPC_BYSTANDERBED varchar(10),
    IPC_BYSTANDERROOM varchar(30),
    IPC_POLICYNO varchar(30),
    IPD_POLICYFROM date,
    IPC_INSURANCE varchar(50),
    TP_CODE varchar(10) REFERENCES TPA,
    IPC_REFHOCODE varchar(10) REFERENCES REFHOSPITAL,
    IPC_REFDOCODE varchar(10) REFERENCES REFDOCTOR
);
