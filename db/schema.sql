-- BrimeLia database: the tables the program uses, in MariaDB's SQL.
-- Loaded first, with the mariadb CLI, by a server running sql_mode=MSSQL.
-- Conventions: USER_ID/UPDATE_TIME audit columns; flags char(1) '*' or NULL (MARK_TYPE '1' or NULL);
-- dates datetime; amounts decimal(12,2); hours decimal. Column names are spelled as the code spells them.

CREATE DATABASE IF NOT EXISTS BRIMELIA CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci;
USE BRIMELIA;

-- 1.1 employee master (PED01). No BRANCH, SCAN_*, SHIFT, OT*, ITEM, POS_DATE, ... here: see §1.0.
-- FUND_NO is not in the inventory: it holds the provident-fund number that CS_CREATE_FUND_NO assigns
-- and GET_FUND_NO returns.
CREATE TABLE CS_EMPLOYEE (
    PCODE varchar(20) NOT NULL PRIMARY KEY,
    NUMBER varchar(20),
    FIRST_NAME varchar(20),
    PNAME varchar(100),
    ENG_TITLE varchar(20),
    ENG_NAME varchar(100),
    SEX_FLAG char(1),
    GCODE varchar(10),
    GPOSITION varchar(100),
    GNAME varchar(100),
    YEAR int,
    BIRTHDAY datetime,
    AGE int,
    ADDRESS varchar(255),
    ADDRESS2 varchar(255),
    DATE_HIRE1 datetime,
    DATE_HIRE2 datetime,
    ENG_AMT decimal(12,2),
    POS_AMT decimal(12,2),
    ATM_AMT decimal(12,2),
    SALARY decimal(12,2),
    ACCT_NO varchar(20),
    CITIZEN_ID varchar(20),
    TAX_ID varchar(20),
    SW_ID varchar(20),
    ED_CODE varchar(10),
    ED_NAME varchar(100),
    CANCEL_FLAG char(1),
    OUT_DATE datetime,
    MB_OK_FLAG char(1),
    EMPLOYEE_CLASS char(1),
    EMPLOYEE_TYPE char(1),
    OWN_FLAG char(1),
    FOREIGN_FLAG char(1),
    SALARY_FLAG char(1),
    OFFICE_FLAG char(1),
    HEAD_FLAG char(1),
    ATM_FLAG char(1),
    MB_FLAG char(1),
    FUND_FLAG char(1),
    SW_FLAG char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PHOTO longblob,
    FUND_DATE datetime,
    FUND_NO varchar(20),
    RELIGION varchar(50),
    EMPLOYEE_BRANCH char(1),
    MC_CODE varchar(10),
    DEP_GCODE varchar(10),
    SEC_GCODE varchar(10),
    SUB_GCODE varchar(10),
    SUB_ED varchar(10)
);

-- 1.2 employee history (PED22 lists it; PED01_PROC001/002/003 append to it).
-- TRANS_NO is a row number only, so two saves in the same second do not clash.
CREATE TABLE CS_EMPLOYEE2 (
    TRANS_NO int NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PCODE varchar(20) NOT NULL,
    TRANS_DATE datetime NOT NULL,
    TRANS_TIME varchar(8) NOT NULL,
    TRANS_TYPE char(1),
    NUMBER varchar(20),
    FIRST_NAME varchar(20),
    PNAME varchar(100),
    ENG_TITLE varchar(20),
    ENG_NAME varchar(100),
    SEX_FLAG char(1),
    GCODE varchar(10),
    GPOSITION varchar(100),
    GNAME varchar(100),
    YEAR int,
    BIRTHDAY datetime,
    AGE int,
    ADDRESS varchar(255),
    ADDRESS2 varchar(255),
    DATE_HIRE1 datetime,
    DATE_HIRE2 datetime,
    ENG_AMT decimal(12,2),
    POS_AMT decimal(12,2),
    ATM_AMT decimal(12,2),
    SALARY decimal(12,2),
    ACCT_NO varchar(20),
    CITIZEN_ID varchar(20),
    TAX_ID varchar(20),
    SW_ID varchar(20),
    ED_CODE varchar(10),
    ED_NAME varchar(100),
    CANCEL_FLAG char(1),
    OUT_DATE datetime,
    MB_OK_FLAG char(1),
    EMPLOYEE_CLASS char(1),
    EMPLOYEE_TYPE char(1),
    OWN_FLAG char(1),
    FOREIGN_FLAG char(1),
    SALARY_FLAG char(1),
    OFFICE_FLAG char(1),
    HEAD_FLAG char(1),
    ATM_FLAG char(1),
    MB_FLAG char(1),
    FUND_FLAG char(1),
    SW_FLAG char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    FUND_DATE datetime,
    RELIGION varchar(50),
    EMPLOYEE_BRANCH char(1),
    KEY IX_CS_EMPLOYEE2_PCODE (PCODE, TRANS_DATE, TRANS_TIME)
);

-- 1.3 department master (PED00); GCODE levels are its first 1/2/3 characters.
CREATE TABLE CS_DEPARTMENT (
    GCODE varchar(10) NOT NULL PRIMARY KEY,
    GNAME varchar(100),
    GPOSITION varchar(100),
    GNAME_ENG varchar(100),
    GPOSIT_ENG varchar(100),
    CANCEL_FLAG char(1),
    CANCEL_DATE datetime,
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.4 education lookup. Must not share unqualified column names with CS_EMPLOYEE (PED01 join).
CREATE TABLE CS_EDUCATION (
    ED_CODE varchar(10) NOT NULL PRIMARY KEY,
    ED_NAME varchar(100),
    BRANCH varchar(50),
    CANCEL_FLAG char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.5 machine lookup
CREATE TABLE CS_MACHINE_CODE (
    MC_CODE varchar(10) NOT NULL PRIMARY KEY,
    MC_NAME varchar(100),
    CANCEL_FLAG char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.6 branches; at most one row has USE_FLAG '*' (this site).
CREATE TABLE CS_BRANCH (
    BRANCH_CODE varchar(10) NOT NULL PRIMARY KEY,
    BRANCH_NAME_ENG varchar(100),
    WH_BRANCH varchar(10),
    USE_FLAG char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.7 one row per day (midnight). CDATE and HOLIDAY_FLAG must exist in no other table joined with it.
CREATE TABLE CS_CALENDAR (
    CDATE datetime NOT NULL PRIMARY KEY,
    HOLIDAY_FLAG char(1)
);

-- 1.8 public holidays (HOLIDAY)
CREATE TABLE CS_HOLIDAY (
    HOLIDAY_DATE datetime NOT NULL PRIMARY KEY,
    REM varchar(255),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.9 daily time attendance (TA01, BCR03_EDIT). No CDATE or EMPLOYEE_BRANCH here.
CREATE TABLE CS_ATTENDANCE (
    BRANCH varchar(10) NOT NULL,
    PCODE varchar(20) NOT NULL,
    PNAME varchar(100),
    SCAN_DATE datetime NOT NULL,
    SCAN_TIME1 datetime,
    SCAN_IO1 varchar(10),
    SCAN_TIME2 datetime,
    SCAN_IO2 varchar(10),
    SCAN_TIME3 datetime,
    SCAN_IO3 varchar(10),
    SCAN_TIME4 datetime,
    SCAN_IO4 varchar(10),
    SCAN_TIME5 datetime,
    SCAN_IO5 varchar(10),
    SCAN_TIME6 datetime,
    SCAN_IO6 varchar(10),
    NEXT_DAY_TIME varchar(20),
    SCANS int,
    SHIFT varchar(10),
    OT1_HOUR decimal(6,2) DEFAULT 0,
    OT2_HOUR decimal(6,2) DEFAULT 0,
    OT3_HOUR decimal(6,2) DEFAULT 0,
    OT_PLUS decimal(6,2) DEFAULT 0,
    OFF_HOUR decimal(6,2) DEFAULT 0,
    STATUS_CODE varchar(2),
    HOLIDAY_FLAG char(1),
    REMARK varchar(255),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (BRANCH, SCAN_DATE, PCODE)
);

-- 1.10 raw scanner events imported from CSV (TA01). USER_ID is the device's user id.
CREATE TABLE AUTHEN_EVENT_LOG (
    BRANCH varchar(10) NOT NULL,
    EVENT_TIME datetime NOT NULL,
    USER_ID varchar(20) NOT NULL,
    USER_NAME varchar(100),
    DEPARTMENT varchar(100),
    TERMINAL_ID varchar(20),
    TERMINAL_NAME varchar(50),
    AUTHEN_TYPE varchar(50),
    RESULT varchar(50),
    FUNCTION_KEY varchar(50),
    UPDATE_USER varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (BRANCH, EVENT_TIME, USER_ID)
);

-- 1.11 daily leave/OT per employee (PED06, PED12_EDIT, TA05)
CREATE TABLE CS_DAILY_DAYOFF (
    PCODE varchar(20) NOT NULL,
    VACATION_DATE datetime NOT NULL,
    VACATION_MONTH int,
    VACATION_YEAR int,
    NUMBER varchar(20),
    GCODE varchar(10),
    VACATION_TYPE1 varchar(2),
    VACATION_HOUR1 decimal(6,2),
    VACATION_TYPE2 varchar(2),
    VACATION_HOUR2 decimal(6,2),
    VACATION_TYPE3 varchar(2),
    VACATION_HOUR3 decimal(6,2),
    OT0 decimal(6,2),
    OT1 decimal(6,2),
    OT2 decimal(6,2),
    OT3 decimal(6,2),
    OT_SEC varchar(10),
    MARK_TYPE char(1),
    HOLIDAY_FLAG char(1),
    SECOND_FLAG char(1),
    OT_PLUS decimal(6,2),
    SUB_GCODE varchar(10),
    SEC_GCODE varchar(10),
    DEP_GCODE varchar(10),
    REM varchar(255),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, VACATION_DATE)
);

-- 1.12 per-period leave/OT totals per employee (PED07)
CREATE TABLE CS_ROUND_DAYOFF (
    PCODE varchar(20) NOT NULL,
    BEGIN_DATE datetime NOT NULL,
    END_DATE datetime NOT NULL,
    NUMBER varchar(20),
    GCODE varchar(10),
    MONTH int,
    YEAR int,
    PERIOD int,
    NW_HOUR1 decimal(8,2),
    NW_HOUR2 decimal(8,2),
    NW_HOUR3 decimal(8,2),
    NW_HOUR4 decimal(8,2),
    NW_HOUR5 decimal(8,2),
    NW_HOUR6 decimal(8,2),
    NW_HOUR7 decimal(8,2),
    NW_HOUR8 decimal(8,2),
    NW_HOUR9 decimal(8,2),
    NW_HOUR10 decimal(8,2),
    NW_OTHER1 decimal(8,2),
    NW_OTHER2 decimal(8,2),
    NW_TOTAL decimal(8,2),
    HOUR_OT0 decimal(8,2),
    HOUR_OT1 decimal(8,2),
    HOUR_OT2 decimal(8,2),
    HOUR_OT3 decimal(8,2),
    MARK_TYPE char(1),
    OT_PLUS decimal(8,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    DEP_GCODE varchar(10),
    SEC_GCODE varchar(10),
    SUB_GCODE varchar(10),
    PRIMARY KEY (PCODE, BEGIN_DATE, END_DATE)
);

-- 1.13 bonus-year leave totals (PED04)
CREATE TABLE CS_YEARLY_DAYOFF (
    PCODE varchar(20) NOT NULL,
    YEAR int NOT NULL,
    NW_HOUR1 decimal(8,2),
    NW_HOUR2 decimal(8,2),
    NW_HOUR3 decimal(8,2),
    NW_HOUR4 decimal(8,2),
    NW_HOUR5 decimal(8,2),
    NW_HOUR6 decimal(8,2),
    NW_HOUR7 decimal(8,2),
    NW_HOUR8 decimal(8,2),
    NW_HOUR9 decimal(8,2),
    NW_HOUR10 decimal(8,2),
    NW_TOTAL decimal(8,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (PCODE, YEAR)
);

-- 1.14 salary / position / card-number changes (PED08; PEP14/PEP15 copy them to CS_EMPLOYEE)
CREATE TABLE CS_SALARY (
    PCODE varchar(20) NOT NULL,
    YEAR int NOT NULL,
    POS_DATE datetime NOT NULL,
    NUMBER varchar(20),
    GCODE varchar(10),
    GPOSITION varchar(100),
    ED_CODE varchar(10),
    ED_NAME varchar(100),
    GRADE varchar(5),
    POS_RATE decimal(12,2),
    NEW_RATE decimal(12,2),
    POS_INCREMENT decimal(12,2),
    POS_SALARY decimal(12,2),
    INCREMENT decimal(12,2),
    EXTRA_INCREMENT decimal(12,2),
    NEW_SALARY decimal(12,2),
    SALARY_FLAG char(1),
    FUND_FLAG char(1),
    EMPLOYEE_CLASS char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    LEVEL varchar(5),
    SCORE decimal(6,2),
    DEP_GCODE varchar(10),
    SEC_GCODE varchar(10),
    SUB_GCODE varchar(10),
    PRIMARY KEY (PCODE, YEAR, POS_DATE)
);

-- 1.15 pay periods per bonus year (PED09), 12 per year
CREATE TABLE CS_ROUND (
    BONUS_YEAR int NOT NULL,
    PERIOD_NO int NOT NULL,
    BEGIN_DATE datetime,
    END_DATE datetime,
    BEGIN_DATE1 datetime,
    END_DATE1 datetime,
    MONTH1 int,
    YEAR1 int,
    BEGIN_DATE2 datetime,
    END_DATE2 datetime,
    MONTH2 int,
    YEAR2 int,
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (BONUS_YEAR, PERIOD_NO)
);

-- 1.16 working days per month (PED10); TOTAL_DAY is the year's sum, on every row
CREATE TABLE CS_WORK_DAY (
    YEAR int NOT NULL,
    MONTH int NOT NULL,
    QTY_DAY int,
    TOTAL_DAY int,
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    PRIMARY KEY (YEAR, MONTH)
);

-- 1.17 manpower/hours per department per day (PED19, read only)
CREATE TABLE CS_WORK_TIME (
    GCODE varchar(10) NOT NULL,
    WORK_DATE datetime NOT NULL,
    HOLIDAY_FLAG char(1),
    LINE_NO varchar(10),
    HEAD_MAN int,
    HEAD_HOUR decimal(8,2),
    HEAD_NO_HOUR decimal(8,2),
    HEAD_OT decimal(8,2),
    MON_MAN int,
    MON_HOUR decimal(8,2),
    MON_NO_HOUR decimal(8,2),
    MON_OT decimal(8,2),
    DAY_MAN int,
    "DAY_HOUR" decimal(8,2),
    DAY_NO_HOUR decimal(8,2),
    DAY_OT decimal(8,2),
    SUB_MAN int,
    SUB_HOUR decimal(8,2),
    SUB_NO_HOUR decimal(8,2),
    SUB_OT decimal(8,2),
    YEAR int,
    MONTH int,
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    SUBSEC varchar(10),
    DEP varchar(10),
    PRIMARY KEY (GCODE, WORK_DATE)
);

-- 1.18 spouse/children/loans (PED21). INTERST_AMT is spelled as the code spells it.
CREATE TABLE CS_EMPLOYEE_STATUS (
    PCODE varchar(20) NOT NULL PRIMARY KEY,
    MARRY_FLAG1 char(1),
    MARRY_FLAG2 char(1),
    MARRY_NAME varchar(100),
    CHD_ED int,
    CHD_ND int,
    CHD_NAME1 varchar(100),
    CHD_BIRTHDAY1 datetime,
    CHD_SCHOOL1 varchar(100),
    CHD_NAME2 varchar(100),
    CHD_BIRTHDAY2 datetime,
    CHD_SCHOOL2 varchar(100),
    CHD_NAME3 varchar(100),
    CHD_BIRTHDAY3 datetime,
    CHD_SCHOOL3 varchar(100),
    LOAN_PCODE varchar(20),
    FINA_LOAN_FLAG char(1),
    COMR_LOAN_FLAG char(1),
    PREMIUM_FLAG char(1),
    PREMIUM_AMT decimal(12,2),
    INTEREST_FLAG char(1),
    INTERST_AMT decimal(12,2),
    DONATION_FLAG char(1),
    DONATION_AMT decimal(12,2),
    USER_ID varchar(20),
    UPDATE_TIME datetime
);

-- 1.19 yearly personnel record, ITEM 1..5 per year (PEP02)
CREATE TABLE CS_EMPLOYEE_DETAIL (
    PCODE varchar(20) NOT NULL,
    YEAR int NOT NULL,
    ITEM int NOT NULL,
    GCODE varchar(10),
    POS_DATE datetime,
    GPOSITION varchar(100),
    GNAME varchar(100),
    POS_GRADE varchar(5),
    POS_SALARY decimal(12,2),
    POS_RATE decimal(12,2),
    NW_HOUR1 decimal(8,2),
    NW_HOUR2 decimal(8,2),
    NW_HOUR3 decimal(8,2),
    NW_HOUR4 decimal(8,2),
    NW_TOTAL decimal(8,2),
    NW_HOUR5 decimal(8,2),
    NW_HOUR6 decimal(8,2),
    NW_HOUR7 decimal(8,2),
    NW_HOUR8 decimal(8,2),
    XD_BEGIN datetime,
    XD_END datetime,
    XD_DETAIL varchar(255),
    PN_BEGIN datetime,
    PN_END datetime,
    PN_TYPE varchar(10),
    PN_DETAIL varchar(255),
    GD_DATE datetime,
    GD_DETAIL varchar(255),
    LN_BEGIN datetime,
    LN_END datetime,
    LN_DETAIL varchar(255),
    SK_BEGIN datetime,
    SK_END datetime,
    SK_DETAIL varchar(255),
    SM_BEGIN datetime,
    SM_END datetime,
    SM_TOTAL decimal(8,2),
    MT_BEGIN datetime,
    MT_END datetime,
    MT_DETAIL varchar(255),
    SP_DATE datetime,
    SP_MONTH int,
    OVER_LIMIT char(1),
    USER_ID varchar(20),
    UPDATE_TIME datetime,
    SECTION varchar(10),
    PRIMARY KEY (PCODE, YEAR, ITEM)
);
