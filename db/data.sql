-- BrimeLia database: the only rows the program needs to run. Loaded after schema.sql.
USE BRIMELIA;

-- This site (USE_FLAG '*', exactly one row) and the other branches TA05 exchanges with.
-- WH_BRANCH has the domain of CS_EMPLOYEE.EMPLOYEE_BRANCH / CS_ATTENDANCE.BRANCH ('0' head office).
INSERT INTO CS_BRANCH (BRANCH_CODE, BRANCH_NAME_ENG, WH_BRANCH, USE_FLAG, USER_ID, UPDATE_TIME) VALUES
    ('0', 'HEAD OFFICE', '0', '*', 'SYSTEM', NOW()),
    ('1', 'BRANCH 1', '1', NULL, 'SYSTEM', NOW()),
    ('2', 'BRANCH 2', '2', NULL, 'SYSTEM', NOW());

-- One row per day, 2000-01-01 .. 2099-12-31. Sundays are the weekly holiday (HOLIDAY_FLAG '*');
-- the triggers of db/proc_master.sql flag the public holidays of CS_HOLIDAY when they are saved.
SET SESSION max_recursive_iterations = 40000;
INSERT INTO CS_CALENDAR (CDATE, HOLIDAY_FLAG)
WITH RECURSIVE D (CDATE) AS (
    SELECT CAST('2000-01-01' AS datetime)
    UNION ALL
    SELECT CDATE + INTERVAL 1 DAY FROM D WHERE CDATE < '2099-12-31'
)
SELECT CDATE, CASE WHEN DAYOFWEEK(CDATE) = 1 THEN '*' END FROM D;
