-- Processing procedures (PEP screens): PEP02_PROC001, PEP05_EXEC, PEP06_EXEC, PEP09_EXEC,
-- PEP14_EXEC, PEP15_EXEC. MariaDB, loaded after schema.sql into BRIMELIA (sql_mode=MSSQL).
-- Every parameter is text (the callers send NVarChar): dates 'yyyy-MM-dd', numbers as typed
-- ('' or '1,234.00'). Parameter names are the callers' names without '@'. Columns are always
-- qualified with a table alias, because a parameter named like a column (USER_ID, YEAR, ...)
-- would otherwise be read instead of the column. No COMMIT/ROLLBACK: callers own transactions.

USE BRIMELIA;

DELIMITER $$

-- PEP02: one ITEM row of CS_EMPLOYEE_DETAIL (PCODE, YEAR, ITEM); update if it exists, else insert.
DROP PROCEDURE IF EXISTS PEP02_PROC001$$
CREATE PROCEDURE PEP02_PROC001(
    IN p_PCODE VARCHAR(255), IN p_YEAR VARCHAR(255), IN p_ITEM VARCHAR(255),
    IN p_GCODE VARCHAR(255), IN p_POS_DATE VARCHAR(255), IN p_GPOSITION VARCHAR(255),
    IN p_GNAME VARCHAR(255), IN p_POS_GRADE VARCHAR(255), IN p_POS_SALARY VARCHAR(255),
    IN p_POS_RATE VARCHAR(255),
    IN p_NW_HOUR1 VARCHAR(255), IN p_NW_HOUR2 VARCHAR(255), IN p_NW_HOUR3 VARCHAR(255),
    IN p_NW_HOUR4 VARCHAR(255), IN p_NW_TOTAL VARCHAR(255),
    IN p_NW_HOUR5 VARCHAR(255), IN p_NW_HOUR6 VARCHAR(255), IN p_NW_HOUR7 VARCHAR(255),
    IN p_NW_HOUR8 VARCHAR(255),
    IN p_XD_BEGIN VARCHAR(255), IN p_XD_END VARCHAR(255), IN p_XD_DETAIL VARCHAR(255),
    IN p_PN_BEGIN VARCHAR(255), IN p_PN_END VARCHAR(255), IN p_PN_TYPE VARCHAR(255),
    IN p_PN_DETAIL VARCHAR(255),
    IN p_GD_DATE VARCHAR(255), IN p_GD_DETAIL VARCHAR(255),
    IN p_LN_BEGIN VARCHAR(255), IN p_LN_END VARCHAR(255), IN p_LN_DETAIL VARCHAR(255),
    IN p_SK_BEGIN VARCHAR(255), IN p_SK_END VARCHAR(255), IN p_SK_DETAIL VARCHAR(255),
    IN p_SM_BEGIN VARCHAR(255), IN p_SM_END VARCHAR(255), IN p_SM_TOTAL VARCHAR(255),
    IN p_MT_BEGIN VARCHAR(255), IN p_MT_END VARCHAR(255), IN p_MT_DETAIL VARCHAR(255),
    IN p_SP_DATE VARCHAR(255), IN p_SP_MONTH VARCHAR(255),
    IN p_OVER_LIMIT VARCHAR(255), IN p_USER_ID VARCHAR(255))
BEGIN
    DECLARE v_pcode VARCHAR(20) DEFAULT TRIM(p_PCODE);
    DECLARE v_year INT DEFAULT PM_INT(p_YEAR);
    DECLARE v_item INT DEFAULT PM_INT(p_ITEM);

    IF NULLIF(v_pcode, '') IS NULL OR v_year IS NULL OR v_item IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP02_PROC001: PCODE, YEAR and ITEM are required';
    END IF;

    IF EXISTS (SELECT 1 FROM CS_EMPLOYEE_DETAIL T
               WHERE T.PCODE = v_pcode AND T.YEAR = v_year AND T.ITEM = v_item) THEN
        UPDATE CS_EMPLOYEE_DETAIL T SET
            T.GCODE = NULLIF(p_GCODE, ''),
            T.POS_DATE = PM_DATE(p_POS_DATE),
            T.GPOSITION = NULLIF(p_GPOSITION, ''),
            T.GNAME = NULLIF(p_GNAME, ''),
            T.POS_GRADE = NULLIF(p_POS_GRADE, ''),
            T.POS_SALARY = PM_NUM(p_POS_SALARY),
            T.POS_RATE = PM_NUM(p_POS_RATE),
            T.NW_HOUR1 = PM_NUM(p_NW_HOUR1),
            T.NW_HOUR2 = PM_NUM(p_NW_HOUR2),
            T.NW_HOUR3 = PM_NUM(p_NW_HOUR3),
            T.NW_HOUR4 = PM_NUM(p_NW_HOUR4),
            T.NW_TOTAL = PM_NUM(p_NW_TOTAL),
            T.NW_HOUR5 = PM_NUM(p_NW_HOUR5),
            T.NW_HOUR6 = PM_NUM(p_NW_HOUR6),
            T.NW_HOUR7 = PM_NUM(p_NW_HOUR7),
            T.NW_HOUR8 = PM_NUM(p_NW_HOUR8),
            T.XD_BEGIN = PM_DATE(p_XD_BEGIN),
            T.XD_END = PM_DATE(p_XD_END),
            T.XD_DETAIL = NULLIF(p_XD_DETAIL, ''),
            T.PN_BEGIN = PM_DATE(p_PN_BEGIN),
            T.PN_END = PM_DATE(p_PN_END),
            T.PN_TYPE = NULLIF(p_PN_TYPE, ''),
            T.PN_DETAIL = NULLIF(p_PN_DETAIL, ''),
            T.GD_DATE = PM_DATE(p_GD_DATE),
            T.GD_DETAIL = NULLIF(p_GD_DETAIL, ''),
            T.LN_BEGIN = PM_DATE(p_LN_BEGIN),
            T.LN_END = PM_DATE(p_LN_END),
            T.LN_DETAIL = NULLIF(p_LN_DETAIL, ''),
            T.SK_BEGIN = PM_DATE(p_SK_BEGIN),
            T.SK_END = PM_DATE(p_SK_END),
            T.SK_DETAIL = NULLIF(p_SK_DETAIL, ''),
            T.SM_BEGIN = PM_DATE(p_SM_BEGIN),
            T.SM_END = PM_DATE(p_SM_END),
            T.SM_TOTAL = PM_NUM(p_SM_TOTAL),
            T.MT_BEGIN = PM_DATE(p_MT_BEGIN),
            T.MT_END = PM_DATE(p_MT_END),
            T.MT_DETAIL = NULLIF(p_MT_DETAIL, ''),
            T.SP_DATE = PM_DATE(p_SP_DATE),
            T.SP_MONTH = PM_INT(p_SP_MONTH),
            T.OVER_LIMIT = NULLIF(p_OVER_LIMIT, ''),
            T.USER_ID = p_USER_ID,
            T.UPDATE_TIME = NOW()
        WHERE T.PCODE = v_pcode AND T.YEAR = v_year AND T.ITEM = v_item;
    ELSE
        INSERT INTO CS_EMPLOYEE_DETAIL (PCODE, YEAR, ITEM, GCODE, POS_DATE, GPOSITION, GNAME,
            POS_GRADE, POS_SALARY, POS_RATE, NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_TOTAL,
            NW_HOUR5, NW_HOUR6, NW_HOUR7, NW_HOUR8, XD_BEGIN, XD_END, XD_DETAIL,
            PN_BEGIN, PN_END, PN_TYPE, PN_DETAIL, GD_DATE, GD_DETAIL, LN_BEGIN, LN_END, LN_DETAIL,
            SK_BEGIN, SK_END, SK_DETAIL, SM_BEGIN, SM_END, SM_TOTAL, MT_BEGIN, MT_END, MT_DETAIL,
            SP_DATE, SP_MONTH, OVER_LIMIT, USER_ID, UPDATE_TIME)
        VALUES (v_pcode, v_year, v_item, NULLIF(p_GCODE, ''),
            PM_DATE(p_POS_DATE), NULLIF(p_GPOSITION, ''), NULLIF(p_GNAME, ''),
            NULLIF(p_POS_GRADE, ''),
            PM_NUM(p_POS_SALARY),
            PM_NUM(p_POS_RATE),
            PM_NUM(p_NW_HOUR1),
            PM_NUM(p_NW_HOUR2),
            PM_NUM(p_NW_HOUR3),
            PM_NUM(p_NW_HOUR4),
            PM_NUM(p_NW_TOTAL),
            PM_NUM(p_NW_HOUR5),
            PM_NUM(p_NW_HOUR6),
            PM_NUM(p_NW_HOUR7),
            PM_NUM(p_NW_HOUR8),
            PM_DATE(p_XD_BEGIN), PM_DATE(p_XD_END),
            NULLIF(p_XD_DETAIL, ''),
            PM_DATE(p_PN_BEGIN), PM_DATE(p_PN_END),
            NULLIF(p_PN_TYPE, ''), NULLIF(p_PN_DETAIL, ''),
            PM_DATE(p_GD_DATE), NULLIF(p_GD_DETAIL, ''),
            PM_DATE(p_LN_BEGIN), PM_DATE(p_LN_END),
            NULLIF(p_LN_DETAIL, ''),
            PM_DATE(p_SK_BEGIN), PM_DATE(p_SK_END),
            NULLIF(p_SK_DETAIL, ''),
            PM_DATE(p_SM_BEGIN), PM_DATE(p_SM_END),
            PM_NUM(p_SM_TOTAL),
            PM_DATE(p_MT_BEGIN), PM_DATE(p_MT_END),
            NULLIF(p_MT_DETAIL, ''),
            PM_DATE(p_SP_DATE), PM_INT(p_SP_MONTH),
            NULLIF(p_OVER_LIMIT, ''), p_USER_ID, NOW());
    END IF;
END$$

-- PEP05: period processing. Replaces the CS_ROUND_DAYOFF rows of the period BDATE..EDATE with
-- each employee's sums of CS_DAILY_DAYOFF in the period. Leave types map to the PED07 fields:
-- 1 personal -> NW_HOUR1, 2 sick -> NW_HOUR2, 3 absent -> NW_HOUR3, 4 suspended -> NW_HOUR4
-- (hours); 5 late -> NW_HOUR5, 6 forgot-to-scan -> NW_HOUR6 (counts: one per day);
-- 7 ปนง -> NW_HOUR7, 11 military -> NW_HOUR8, 10 ordination -> NW_HOUR9, 9 maternity -> NW_HOUR10,
-- 8 hospital -> NW_OTHER2 (other sick leave); NW_OTHER1 stays 0. NW_TOTAL is PED07's sum
-- (NW_HOUR1-4, 9, 10, NW_OTHER1-2). OT0..OT3, OT_PLUS -> HOUR_OT0..3, OT_PLUS.
-- PERIOD is CS_ROUND.PERIOD_NO of the round holding BDATE; MONTH/YEAR are those of EDATE.
-- Rows are made for the employees with daily rows in the period (no daily row: nothing to sum).
DROP PROCEDURE IF EXISTS PEP05_EXEC$$
CREATE PROCEDURE PEP05_EXEC(IN BDATE VARCHAR(255), IN EDATE VARCHAR(255), IN USER_ID VARCHAR(255))
BEGIN
    DECLARE v_b DATE DEFAULT PM_DATE(BDATE);
    DECLARE v_e DATE DEFAULT PM_DATE(EDATE);
    DECLARE v_user VARCHAR(255) DEFAULT USER_ID;
    DECLARE v_period INT;

    IF v_b IS NULL OR v_e IS NULL OR v_b > v_e THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP05_EXEC: invalid period (BDATE/EDATE)';
    END IF;

    SET v_period = (SELECT R.PERIOD_NO FROM CS_ROUND R
                    WHERE R.BEGIN_DATE <= v_b AND R.END_DATE >= v_b
                    ORDER BY R.BONUS_YEAR DESC, R.PERIOD_NO LIMIT 1);

    DELETE FROM CS_ROUND_DAYOFF WHERE CS_ROUND_DAYOFF.BEGIN_DATE = v_b AND CS_ROUND_DAYOFF.END_DATE = v_e;

    INSERT INTO CS_ROUND_DAYOFF (PCODE, BEGIN_DATE, END_DATE, NUMBER, GCODE, MONTH, YEAR, PERIOD,
        NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_HOUR5, NW_HOUR6, NW_HOUR7, NW_HOUR8, NW_HOUR9,
        NW_HOUR10, NW_OTHER1, NW_OTHER2, NW_TOTAL, HOUR_OT0, HOUR_OT1, HOUR_OT2, HOUR_OT3,
        MARK_TYPE, OT_PLUS, USER_ID, UPDATE_TIME, DEP_GCODE, SEC_GCODE, SUB_GCODE)
    SELECT E.PCODE, v_b, v_e, E.NUMBER, E.GCODE, MONTH(v_e), YEAR(v_e), v_period,
        IFNULL(L.H1, 0), IFNULL(L.H2, 0), IFNULL(L.H3, 0), IFNULL(L.H4, 0), IFNULL(L.H5, 0),
        IFNULL(L.H6, 0), IFNULL(L.H7, 0), IFNULL(L.H8, 0), IFNULL(L.H9, 0), IFNULL(L.H10, 0),
        0, IFNULL(L.O2, 0),
        IFNULL(L.H1, 0) + IFNULL(L.H2, 0) + IFNULL(L.H3, 0) + IFNULL(L.H4, 0)
            + IFNULL(L.H9, 0) + IFNULL(L.H10, 0) + IFNULL(L.O2, 0),
        IFNULL(O.OT0, 0), IFNULL(O.OT1, 0), IFNULL(O.OT2, 0), IFNULL(O.OT3, 0),
        O.MARK_TYPE, IFNULL(O.OT_PLUS, 0), v_user, NOW(),
        LEFT(E.GCODE, 1), LEFT(E.GCODE, 2), LEFT(E.GCODE, 3)
    FROM CS_EMPLOYEE E
    JOIN (
        SELECT X.PCODE,
            SUM(CASE WHEN X.T = '1' THEN X.H ELSE 0 END) H1,
            SUM(CASE WHEN X.T = '2' THEN X.H ELSE 0 END) H2,
            SUM(CASE WHEN X.T = '3' THEN X.H ELSE 0 END) H3,
            SUM(CASE WHEN X.T = '4' THEN X.H ELSE 0 END) H4,
            SUM(CASE WHEN X.T = '5' THEN 1 ELSE 0 END) H5,
            SUM(CASE WHEN X.T = '6' THEN 1 ELSE 0 END) H6,
            SUM(CASE WHEN X.T = '7' THEN X.H ELSE 0 END) H7,
            SUM(CASE WHEN X.T = '11' THEN X.H ELSE 0 END) H8,
            SUM(CASE WHEN X.T = '10' THEN X.H ELSE 0 END) H9,
            SUM(CASE WHEN X.T = '9' THEN X.H ELSE 0 END) H10,
            SUM(CASE WHEN X.T = '8' THEN X.H ELSE 0 END) O2
        FROM (
            SELECT D.PCODE, TRIM(D.VACATION_TYPE1) T, IFNULL(D.VACATION_HOUR1, 0) H FROM CS_DAILY_DAYOFF D
            WHERE D.VACATION_DATE >= v_b AND D.VACATION_DATE < v_e + INTERVAL 1 DAY
            UNION ALL
            SELECT D.PCODE, TRIM(D.VACATION_TYPE2), IFNULL(D.VACATION_HOUR2, 0) FROM CS_DAILY_DAYOFF D
            WHERE D.VACATION_DATE >= v_b AND D.VACATION_DATE < v_e + INTERVAL 1 DAY
            UNION ALL
            SELECT D.PCODE, TRIM(D.VACATION_TYPE3), IFNULL(D.VACATION_HOUR3, 0) FROM CS_DAILY_DAYOFF D
            WHERE D.VACATION_DATE >= v_b AND D.VACATION_DATE < v_e + INTERVAL 1 DAY
        ) X
        GROUP BY X.PCODE
    ) L ON L.PCODE = E.PCODE
    JOIN (
        SELECT D.PCODE, SUM(IFNULL(D.OT0, 0)) OT0, SUM(IFNULL(D.OT1, 0)) OT1,
            SUM(IFNULL(D.OT2, 0)) OT2, SUM(IFNULL(D.OT3, 0)) OT3,
            SUM(IFNULL(D.OT_PLUS, 0)) OT_PLUS, MAX(D.MARK_TYPE) MARK_TYPE
        FROM CS_DAILY_DAYOFF D
        WHERE D.VACATION_DATE >= v_b AND D.VACATION_DATE < v_e + INTERVAL 1 DAY
        GROUP BY D.PCODE
    ) O ON O.PCODE = E.PCODE;
END$$

-- PEP06: bonus-year leave summary. Sums the CS_ROUND_DAYOFF rows lying within BDATE..EDATE per
-- employee into CS_YEARLY_DAYOFF (PCODE, YEAR), replacing that year's rows. YEAR is the
-- CS_ROUND.BONUS_YEAR of the round holding BDATE (or EDATE); without one, the year of EDATE.
-- The period rows' other personal / other sick hours (NW_OTHER1/2) count as personal / sick leave,
-- so NW_TOTAL (PED04's caption: personal, sick, absent, suspended, ordination, maternity) is the sum
-- of the period totals.
DROP PROCEDURE IF EXISTS PEP06_EXEC$$
CREATE PROCEDURE PEP06_EXEC(IN BDATE VARCHAR(255), IN EDATE VARCHAR(255), IN USER_ID VARCHAR(255))
BEGIN
    DECLARE v_b DATE DEFAULT PM_DATE(BDATE);
    DECLARE v_e DATE DEFAULT PM_DATE(EDATE);
    DECLARE v_user VARCHAR(255) DEFAULT USER_ID;
    DECLARE v_year INT;

    IF v_b IS NULL OR v_e IS NULL OR v_b > v_e THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP06_EXEC: invalid period (BDATE/EDATE)';
    END IF;

    SET v_year = IFNULL(
        (SELECT R.BONUS_YEAR FROM CS_ROUND R
         WHERE (R.BEGIN_DATE <= v_b AND R.END_DATE >= v_b) OR (R.BEGIN_DATE <= v_e AND R.END_DATE >= v_e)
         ORDER BY (R.BEGIN_DATE <= v_b AND R.END_DATE >= v_b) DESC, R.BONUS_YEAR DESC LIMIT 1),
        YEAR(v_e));

    DELETE FROM CS_YEARLY_DAYOFF WHERE CS_YEARLY_DAYOFF.YEAR = v_year;

    INSERT INTO CS_YEARLY_DAYOFF (PCODE, YEAR, NW_HOUR1, NW_HOUR2, NW_HOUR3, NW_HOUR4, NW_HOUR5,
        NW_HOUR6, NW_HOUR7, NW_HOUR8, NW_HOUR9, NW_HOUR10, NW_TOTAL, USER_ID, UPDATE_TIME)
    SELECT S.PCODE, v_year, S.H1, S.H2, S.H3, S.H4, S.H5, S.H6, S.H7, S.H8, S.H9, S.H10,
        S.H1 + S.H2 + S.H3 + S.H4 + S.H9 + S.H10, v_user, NOW()
    FROM (
        SELECT R.PCODE,
            SUM(IFNULL(R.NW_HOUR1, 0) + IFNULL(R.NW_OTHER1, 0)) H1,
            SUM(IFNULL(R.NW_HOUR2, 0) + IFNULL(R.NW_OTHER2, 0)) H2,
            SUM(IFNULL(R.NW_HOUR3, 0)) H3, SUM(IFNULL(R.NW_HOUR4, 0)) H4,
            SUM(IFNULL(R.NW_HOUR5, 0)) H5, SUM(IFNULL(R.NW_HOUR6, 0)) H6,
            SUM(IFNULL(R.NW_HOUR7, 0)) H7, SUM(IFNULL(R.NW_HOUR8, 0)) H8,
            SUM(IFNULL(R.NW_HOUR9, 0)) H9, SUM(IFNULL(R.NW_HOUR10, 0)) H10
        FROM CS_ROUND_DAYOFF R
        WHERE R.BEGIN_DATE >= v_b AND R.END_DATE < v_e + INTERVAL 1 DAY
        GROUP BY R.PCODE
    ) S;
END$$

-- PEP09: diligence allowance (เบี้ยขยัน) for the period BDATE..EDATE, from the result of the period
-- processing (PEP05, corrected in PED07), as the screen's note requires. Every employee not
-- cancelled gets MB_FLAG = '*' unless a CS_ROUND_DAYOFF row within the period has any leave, absence,
-- suspension, late or forgot-to-scan (NW_HOUR1-10, NW_OTHER1-2); then MB_FLAG = NULL. OT does not
-- count. PEP11 shows and overrides MB_FLAG afterwards.
DROP PROCEDURE IF EXISTS PEP09_EXEC$$
CREATE PROCEDURE PEP09_EXEC(IN BDATE VARCHAR(255), IN EDATE VARCHAR(255), IN USER_ID VARCHAR(255))
BEGIN
    DECLARE v_b DATE DEFAULT PM_DATE(BDATE);
    DECLARE v_e DATE DEFAULT PM_DATE(EDATE);
    DECLARE v_user VARCHAR(255) DEFAULT USER_ID;

    IF v_b IS NULL OR v_e IS NULL OR v_b > v_e THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP09_EXEC: invalid period (BDATE/EDATE)';
    END IF;

    UPDATE CS_EMPLOYEE E SET
        E.MB_FLAG = CASE WHEN EXISTS (
                SELECT 1 FROM CS_ROUND_DAYOFF R
                WHERE R.PCODE = E.PCODE
                  AND R.BEGIN_DATE >= v_b AND R.END_DATE < v_e + INTERVAL 1 DAY
                  AND IFNULL(R.NW_HOUR1, 0) + IFNULL(R.NW_HOUR2, 0) + IFNULL(R.NW_HOUR3, 0)
                    + IFNULL(R.NW_HOUR4, 0) + IFNULL(R.NW_HOUR5, 0) + IFNULL(R.NW_HOUR6, 0)
                    + IFNULL(R.NW_HOUR7, 0) + IFNULL(R.NW_HOUR8, 0) + IFNULL(R.NW_HOUR9, 0)
                    + IFNULL(R.NW_HOUR10, 0) + IFNULL(R.NW_OTHER1, 0) + IFNULL(R.NW_OTHER2, 0) > 0)
            THEN NULL ELSE '*' END,
        E.USER_ID = v_user,
        E.UPDATE_TIME = NOW()
    WHERE E.CANCEL_FLAG IS NULL;
END$$

-- PEP14: new card number (MOVE PED08 -> PED01). CS_SALARY.NUMBER of the rows with YEAR and
-- POS_DATE goes into CS_EMPLOYEE.NUMBER (rows with no number are skipped).
DROP PROCEDURE IF EXISTS PEP14_EXEC$$
CREATE PROCEDURE PEP14_EXEC(IN YEAR VARCHAR(255), IN POS_DATE VARCHAR(255), IN USER_ID VARCHAR(255))
BEGIN
    DECLARE v_year INT DEFAULT PM_INT(YEAR);
    DECLARE v_date DATE DEFAULT PM_DATE(POS_DATE);
    DECLARE v_user VARCHAR(255) DEFAULT USER_ID;

    IF v_year IS NULL OR v_date IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP14_EXEC: YEAR and POS_DATE are required';
    END IF;

    UPDATE CS_EMPLOYEE E
    JOIN CS_SALARY S ON S.PCODE = E.PCODE
    SET E.NUMBER = TRIM(S.NUMBER),
        E.USER_ID = v_user,
        E.UPDATE_TIME = NOW()
    WHERE S.YEAR = v_year AND S.POS_DATE = v_date
      AND NULLIF(TRIM(S.NUMBER), '') IS NOT NULL;
END$$

-- PEP15: new salary / position / department (MOVE PED08 -> PED01). For the CS_SALARY rows with
-- YEAR and POS_DATE: NEW_SALARY -> SALARY, NEW_RATE -> POS_AMT (position allowance), GCODE with
-- GNAME from CS_DEPARTMENT and DEP/SEC/SUB_GCODE, GPOSITION. Empty source values keep the
-- employee's current value.
DROP PROCEDURE IF EXISTS PEP15_EXEC$$
CREATE PROCEDURE PEP15_EXEC(IN YEAR VARCHAR(255), IN POS_DATE VARCHAR(255), IN USER_ID VARCHAR(255))
BEGIN
    DECLARE v_year INT DEFAULT PM_INT(YEAR);
    DECLARE v_date DATE DEFAULT PM_DATE(POS_DATE);
    DECLARE v_user VARCHAR(255) DEFAULT USER_ID;

    IF v_year IS NULL OR v_date IS NULL THEN
        SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'PEP15_EXEC: YEAR and POS_DATE are required';
    END IF;

    UPDATE CS_EMPLOYEE E
    JOIN CS_SALARY S ON S.PCODE = E.PCODE
    LEFT JOIN CS_DEPARTMENT G ON G.GCODE = S.GCODE
    SET E.SALARY = IFNULL(S.NEW_SALARY, E.SALARY),
        E.POS_AMT = IFNULL(S.NEW_RATE, E.POS_AMT),
        E.GNAME = CASE WHEN NULLIF(TRIM(S.GCODE), '') IS NULL THEN E.GNAME ELSE IFNULL(G.GNAME, E.GNAME) END,
        E.DEP_GCODE = CASE WHEN NULLIF(TRIM(S.GCODE), '') IS NULL THEN E.DEP_GCODE ELSE LEFT(TRIM(S.GCODE), 1) END,
        E.SEC_GCODE = CASE WHEN NULLIF(TRIM(S.GCODE), '') IS NULL THEN E.SEC_GCODE ELSE LEFT(TRIM(S.GCODE), 2) END,
        E.SUB_GCODE = CASE WHEN NULLIF(TRIM(S.GCODE), '') IS NULL THEN E.SUB_GCODE ELSE LEFT(TRIM(S.GCODE), 3) END,
        E.GCODE = IFNULL(NULLIF(TRIM(S.GCODE), ''), E.GCODE),
        E.GPOSITION = IFNULL(NULLIF(S.GPOSITION, ''), E.GPOSITION),
        E.USER_ID = v_user,
        E.UPDATE_TIME = NOW()
    WHERE S.YEAR = v_year AND S.POS_DATE = v_date;
END$$

DELIMITER ;
