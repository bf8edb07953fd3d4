-- Stands in for the remote payroll server that TA05 reaches as linked server DORLEZA, database
-- CS_PAYROLL_EVDANO (TA05.GetData.vb: exec DORLEZA.CS_PAYROLL_EVDANO.DBO.PRP05_GET_EVDANO_DAYOFF /
-- PRP05_GET_NAVA_DAYOFF @BDATE1, @BDATE2, @BRANCH). A MariaDB database on the same server
-- (sql_mode=MSSQL): one table of daily leave/OT rows per branch, and the two procedures, which
-- return that table's rows of the day range BDATE1..BDATE2 ('yyyy-MM-dd') and branch, with the
-- columns TA05.GetData.vb reads (VACATION_DATE as datetime). No rows are shipped: fill the table.

CREATE DATABASE IF NOT EXISTS CS_PAYROLL_EVDANO CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci;
USE CS_PAYROLL_EVDANO;

-- BRANCH: the branch whose rows these are ('1' = EVDANO, the others NAVA; TA05's CboGetBranch).
CREATE TABLE IF NOT EXISTS PR_DAILY_DAYOFF (
    BRANCH varchar(10) NOT NULL,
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
    PRIMARY KEY (BRANCH, PCODE, VACATION_DATE)
);

DELIMITER $$

-- Rows of BRANCH (every branch when BRANCH is empty) with VACATION_DATE in BDATE1..BDATE2.
DROP PROCEDURE IF EXISTS PRP05_GET_EVDANO_DAYOFF$$
CREATE PROCEDURE PRP05_GET_EVDANO_DAYOFF(IN BDATE1 VARCHAR(255), IN BDATE2 VARCHAR(255), IN BRANCH VARCHAR(255))
BEGIN
    DECLARE v_b DATETIME DEFAULT CAST(CAST(NULLIF(TRIM(BDATE1), '') AS DATE) AS DATETIME);
    DECLARE v_e DATETIME DEFAULT CAST(CAST(NULLIF(TRIM(BDATE2), '') AS DATE) AS DATETIME);
    DECLARE v_branch VARCHAR(10) DEFAULT NULLIF(TRIM(BRANCH), '');

    IF v_b IS NULL OR v_e IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PRP05_GET_EVDANO_DAYOFF: BDATE1 and BDATE2 are required';
    END IF;

    SELECT T.PCODE, T.VACATION_DATE, T.VACATION_MONTH, T.VACATION_YEAR, T.NUMBER, T.GCODE,
        T.VACATION_TYPE1, T.VACATION_HOUR1, T.VACATION_TYPE2, T.VACATION_HOUR2,
        T.VACATION_TYPE3, T.VACATION_HOUR3, T.OT0, T.OT1, T.OT2, T.OT3, T.OT_SEC, T.MARK_TYPE,
        T.HOLIDAY_FLAG, T.SECOND_FLAG, T.OT_PLUS, T.SUB_GCODE, T.SEC_GCODE, T.DEP_GCODE, T.REM
    FROM PR_DAILY_DAYOFF T
    WHERE T.VACATION_DATE >= v_b AND T.VACATION_DATE < v_e + INTERVAL 1 DAY
      AND (v_branch IS NULL OR T.BRANCH = v_branch)
    ORDER BY T.PCODE, T.VACATION_DATE;
END$$

-- Same rows and columns, for the NAVA branches (TA05 calls it when the branch is not '1'): the two payroll
-- databases are one table here, so it is the EVDANO procedure.
DROP PROCEDURE IF EXISTS PRP05_GET_NAVA_DAYOFF$$
CREATE PROCEDURE PRP05_GET_NAVA_DAYOFF(IN BDATE1 VARCHAR(255), IN BDATE2 VARCHAR(255), IN BRANCH VARCHAR(255))
BEGIN
    CALL PRP05_GET_EVDANO_DAYOFF(BDATE1, BDATE2, BRANCH);
END$$

DELIMITER ;
