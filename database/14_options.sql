-- Reporting options: WIA frmSetParams and LX frmLXRepOptions.
-- In each user database (WIAData, LXData): the option lists (report types, program years,
-- report quarters, cohorts, states, LX file type groups), the default cohort date ranges
-- (view DefaultCohortRanges), each user's saved options (ReportingOptions) and custom cohort
-- ranges (ReportingOptionRanges), which the calculations read by UserID, and the procedures
-- of both forms and of clsFilter (spGetFilters).
-- In ZalleTiaData: LXGroupObjects and spUpdateMenuItems (LX menus follow the group).
-- Lists are dropped and refilled on reload; saved options are kept.

-- WIAData ------------------------------------------------------------------------------------
USE WIAData;

DROP TABLE IF EXISTS ReportTypes, ProgramYears, ReportQuarters, Cohorts, States;

-- The first row is the Annual button's, the second the Quarterly button's.
CREATE TABLE ReportTypes (
    CodeID   INT PRIMARY KEY,
    CodeName VARCHAR(20) NOT NULL
);
INSERT INTO ReportTypes VALUES (1, 'Annual'), (2, 'Quarterly');

-- Program year N runs from July 1 of N to June 30 of N+1; CodeID is N.
CREATE TABLE ProgramYears (
    CodeID    INT PRIMARY KEY,
    CodeName  VARCHAR(20) NOT NULL,
    StartDate DATE NOT NULL,
    EndDate   DATE NOT NULL
);
INSERT INTO ProgramYears
WITH RECURSIVE y (n) AS (SELECT 2000 UNION ALL SELECT n + 1 FROM y WHERE n < 2030)
SELECT n, CONCAT('PY ', n), MAKEDATE(n, 1) + INTERVAL 6 MONTH, MAKEDATE(n + 1, 1) + INTERVAL 6 MONTH - INTERVAL 1 DAY FROM y;

-- Quarter Q of a program year ends 3*Q months after its start; its report is due 45 days later.
CREATE TABLE ReportQuarters (
    ReportQuarterID      INT PRIMARY KEY,
    ReportQuarterDueDate VARCHAR(40) NOT NULL
);
INSERT INTO ReportQuarters VALUES
    (1, 'November 14 (Q1: Jul - Sep)'),
    (2, 'February 14 (Q2: Oct - Dec)'),
    (3, 'May 15 (Q3: Jan - Mar)'),
    (4, 'August 14 (Q4: Apr - Jun)');

-- Each cohort's range is the 12 months ending LagMonths before the end of the report period.
CREATE TABLE Cohorts (
    CohortAbbrv VARCHAR(20) PRIMARY KEY,
    CohortName  VARCHAR(50) NOT NULL,
    LagMonths   INT NOT NULL
);
INSERT INTO Cohorts VALUES
    ('PARTIC',      'Participant Counts',         0),
    ('YOUTHEXIT',   'Exiters/Youth',              3),
    ('ENTEREMPLOY', 'Entered Employment',         9),
    ('RETEARNINGS', 'Retention & Earnings Rates', 15);

CREATE TABLE States (
    StateID   INT PRIMARY KEY,                       -- FIPS code
    StateCode CHAR(2) NOT NULL UNIQUE,
    StateName VARCHAR(40) NOT NULL
);
INSERT INTO States VALUES
    (1,'AL','Alabama'),(2,'AK','Alaska'),(4,'AZ','Arizona'),(5,'AR','Arkansas'),(6,'CA','California'),
    (8,'CO','Colorado'),(9,'CT','Connecticut'),(10,'DE','Delaware'),(11,'DC','District of Columbia'),
    (12,'FL','Florida'),(13,'GA','Georgia'),(15,'HI','Hawaii'),(16,'ID','Idaho'),(17,'IL','Illinois'),
    (18,'IN','Indiana'),(19,'IA','Iowa'),(20,'KS','Kansas'),(21,'KY','Kentucky'),(22,'LA','Louisiana'),
    (23,'ME','Maine'),(24,'MD','Maryland'),(25,'MA','Massachusetts'),(26,'MI','Michigan'),
    (27,'MN','Minnesota'),(28,'MS','Mississippi'),(29,'MO','Missouri'),(30,'MT','Montana'),
    (31,'NE','Nebraska'),(32,'NV','Nevada'),(33,'NH','New Hampshire'),(34,'NJ','New Jersey'),
    (35,'NM','New Mexico'),(36,'NY','New York'),(37,'NC','North Carolina'),(38,'ND','North Dakota'),
    (39,'OH','Ohio'),(40,'OK','Oklahoma'),(41,'OR','Oregon'),(42,'PA','Pennsylvania'),
    (44,'RI','Rhode Island'),(45,'SC','South Carolina'),(46,'SD','South Dakota'),(47,'TN','Tennessee'),
    (48,'TX','Texas'),(49,'UT','Utah'),(50,'VT','Vermont'),(51,'VA','Virginia'),(53,'WA','Washington'),
    (54,'WV','West Virginia'),(55,'WI','Wisconsin'),(56,'WY','Wyoming'),(72,'PR','Puerto Rico');

-- The default range of every cohort for every program year and report quarter.
CREATE OR REPLACE VIEW DefaultCohortRanges AS
SELECT p.CodeID AS ProgramYearID, q.ReportQuarterID, c.CohortAbbrv,
       LAST_DAY(p.StartDate + INTERVAL (3 * q.ReportQuarterID - 1 - c.LagMonths) MONTH) + INTERVAL 1 DAY - INTERVAL 12 MONTH AS ProgramStartDate,
       LAST_DAY(p.StartDate + INTERVAL (3 * q.ReportQuarterID - 1 - c.LagMonths) MONTH) AS ProgramEndDate
FROM ProgramYears p CROSS JOIN ReportQuarters q CROSS JOIN Cohorts c;

-- One row per user: the options saved from frmSetParams. Empty filter text means no filter.
CREATE TABLE IF NOT EXISTS ReportingOptions (
    ApplicationID  INT NOT NULL,
    UserID         INT NOT NULL,
    ReportTypeID   INT NOT NULL,
    ProgramYearID  INT NOT NULL,
    ReportQtrDueID INT NOT NULL,
    StateID        INT NOT NULL,
    CaseManager    VARCHAR(100) NOT NULL DEFAULT '',
    WIBName        VARCHAR(100) NOT NULL DEFAULT '',
    OfficeName     VARCHAR(100) NOT NULL DEFAULT '',
    UserField1     VARCHAR(100) NOT NULL DEFAULT '',
    UserField2     VARCHAR(100) NOT NULL DEFAULT '',
    SavedAt        DATETIME(6) NOT NULL,
    PRIMARY KEY (ApplicationID, UserID)
);

-- The custom cohort ranges saved with the options, one row per cohort.
CREATE TABLE IF NOT EXISTS ReportingOptionRanges (
    ApplicationID    INT NOT NULL,
    UserID           INT NOT NULL,
    CohortAbbrv      VARCHAR(20) NOT NULL,
    ProgramStartDate DATE NOT NULL,
    ProgramEndDate   DATE NOT NULL,
    PRIMARY KEY (ApplicationID, UserID, CohortAbbrv)
);


DROP PROCEDURE IF EXISTS spGetReportingOptions;
DROP PROCEDURE IF EXISTS spGetWIAProgramYearRanges;
DROP PROCEDURE IF EXISTS spUpdateReportingOptions;
DROP PROCEDURE IF EXISTS spGetFilters;

DELIMITER //

-- frmSetParams.populateReportingOptions: 0 report types, 1 program years, 2 quarters, 3 the
-- user's saved options, 4 the default and 5 the saved custom ranges of those options, 6-10
-- the case managers, WIB names, office names, user fields 1 and 2 found in the imported
-- participants, 11 states.
CREATE PROCEDURE spGetReportingOptions(IN ApplicationID INT, IN UserID INT)
BEGIN
    SELECT CodeID, CodeName FROM ReportTypes ORDER BY CodeID;
    SELECT CodeID, CodeName FROM ProgramYears ORDER BY CodeID;
    SELECT ReportQuarterID, ReportQuarterDueDate FROM ReportQuarters ORDER BY ReportQuarterID;
    SELECT o.ReportTypeID, o.ProgramYearID, o.ReportQtrDueID, s.StateCode, o.CaseManager,
           o.WIBName, o.OfficeName, o.UserField1, o.UserField2
    FROM ReportingOptions o JOIN States s ON s.StateID = o.StateID
    WHERE o.ApplicationID = ApplicationID AND o.UserID = UserID;
    SELECT d.CohortAbbrv, d.ProgramStartDate, d.ProgramEndDate
    FROM DefaultCohortRanges d JOIN ReportingOptions o
      ON o.ProgramYearID = d.ProgramYearID AND o.ReportQtrDueID = d.ReportQuarterID
    WHERE o.ApplicationID = ApplicationID AND o.UserID = UserID;
    SELECT r.CohortAbbrv, r.ProgramStartDate, r.ProgramEndDate FROM ReportingOptionRanges r
    WHERE r.ApplicationID = ApplicationID AND r.UserID = UserID;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS CaseManager
    FROM (SELECT DISTINCT p.CaseManager AS v FROM WIAParticipant p WHERE p.UserID = UserID AND p.CaseManager <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS WIBName
    FROM (SELECT DISTINCT p.WIBName AS v FROM WIAParticipant p WHERE p.UserID = UserID AND p.WIBName <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS OfficeName
    FROM (SELECT DISTINCT p.OfficeName AS v FROM WIAParticipant p WHERE p.UserID = UserID AND p.OfficeName <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS UserField1
    FROM (SELECT DISTINCT p.UserField1 AS v FROM WIAParticipant p WHERE p.UserID = UserID AND p.UserField1 <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS UserField2
    FROM (SELECT DISTINCT p.UserField2 AS v FROM WIAParticipant p WHERE p.UserID = UserID AND p.UserField2 <> '') t;
    SELECT StateID, StateName, StateCode FROM States ORDER BY StateName;
END //

-- frmSetParams.refreshData: 0 the default ranges, 1 the custom ranges (those saved last for the
-- same report type, program year and quarter, else the defaults). An annual report, or a
-- quarter that is not 1-4, covers the whole program year (quarter 4).
CREATE PROCEDURE spGetWIAProgramYearRanges(IN nRangeTypeID INT, IN nProgramYearID INT, IN nQuarterID INT, IN ApplAbbrv VARCHAR(10))
BEGIN
    DECLARE q INT DEFAULT IF(nQuarterID BETWEEN 1 AND 4 AND nRangeTypeID <> 1, nQuarterID, 4);
    DECLARE a INT;
    DECLARE u INT;
    SELECT o.ApplicationID, o.UserID INTO a, u FROM ReportingOptions o
    WHERE o.ReportTypeID = nRangeTypeID AND o.ProgramYearID = nProgramYearID AND o.ReportQtrDueID = q
    ORDER BY o.SavedAt DESC LIMIT 1;

    SELECT CohortAbbrv, ProgramStartDate, ProgramEndDate FROM DefaultCohortRanges
    WHERE ProgramYearID = nProgramYearID AND ReportQuarterID = q;
    IF u IS NULL THEN
        SELECT CohortAbbrv, ProgramStartDate, ProgramEndDate FROM DefaultCohortRanges
        WHERE ProgramYearID = nProgramYearID AND ReportQuarterID = q;
    ELSE
        SELECT CohortAbbrv, ProgramStartDate, ProgramEndDate FROM ReportingOptionRanges
        WHERE ApplicationID = a AND UserID = u;
    END IF;
END //

-- frmSetParams.saveReportOptions: stores the user's options and custom ranges.
CREATE PROCEDURE spUpdateReportingOptions(IN nRangeTypeID INT, IN nProgramYearID INT, IN nQuarterID INT,
    IN nStateID INT, IN dtPartStDt DATETIME, IN dtPartEndDt DATETIME, IN dtYouthStDt DATETIME,
    IN dtYouthEndDt DATETIME, IN dtEmployStDt DATETIME, IN dtEmployEndDt DATETIME,
    IN dtEarningStDt DATETIME, IN dtEarningEndDt DATETIME, IN cApplicationID INT, IN nUserID INT,
    IN pcCaseManager VARCHAR(100), IN pcWIBName VARCHAR(100), IN pcOfficeName VARCHAR(100),
    IN pcUserField1 VARCHAR(100), IN pcUserField2 VARCHAR(100))
BEGIN
    REPLACE INTO ReportingOptions VALUES (cApplicationID, nUserID, nRangeTypeID, nProgramYearID,
        nQuarterID, nStateID, IFNULL(pcCaseManager, ''), IFNULL(pcWIBName, ''), IFNULL(pcOfficeName, ''),
        IFNULL(pcUserField1, ''), IFNULL(pcUserField2, ''), NOW(6));
    DELETE FROM ReportingOptionRanges WHERE ApplicationID = cApplicationID AND UserID = nUserID;
    INSERT INTO ReportingOptionRanges VALUES
        (cApplicationID, nUserID, 'PARTIC', dtPartStDt, dtPartEndDt),
        (cApplicationID, nUserID, 'YOUTHEXIT', dtYouthStDt, dtYouthEndDt),
        (cApplicationID, nUserID, 'ENTEREMPLOY', dtEmployStDt, dtEmployEndDt),
        (cApplicationID, nUserID, 'RETEARNINGS', dtEarningStDt, dtEarningEndDt);
END //

-- clsFilter.getFilters: the filters saved in the user's options (empty value: not applied).
CREATE PROCEDURE spGetFilters(IN nApplicationID INT, IN nUserID INT)
BEGIN
    SELECT 'Case Manager' AS colName, CaseManager AS colValue FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'WIB Name', WIBName FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'Office Name', OfficeName FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'User Field 1', UserField1 FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'User Field 2', UserField2 FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID;
END //

DELIMITER ;

-- LXData -------------------------------------------------------------------------------------
-- The same lists and tables as WIAData (no report types; the options carry the file type
-- group instead), LX's own cohort lags, and the LX procedures.
USE LXData;

DROP TABLE IF EXISTS ProgramYears, ReportQuarters, Cohorts, States, LXGroups;
CREATE TABLE ProgramYears LIKE WIAData.ProgramYears;
INSERT INTO ProgramYears SELECT * FROM WIAData.ProgramYears;
CREATE TABLE ReportQuarters LIKE WIAData.ReportQuarters;
INSERT INTO ReportQuarters SELECT * FROM WIAData.ReportQuarters;
CREATE TABLE States LIKE WIAData.States;
INSERT INTO States SELECT * FROM WIAData.States;
CREATE TABLE Cohorts LIKE WIAData.Cohorts;
INSERT INTO Cohorts VALUES
    ('PARTIC',      'Participants',               0),
    ('YOUTHEXIT',   'Exiters',                    3),
    ('ENTEREMPLOY', 'Entered Employment',         6),
    ('RETEARNINGS', 'Retention and Earnings',     12);

-- The import file type groups; CodeName goes to the settings' ImportFileType. The same IDs are
-- used by ZalleTiaData.LXGroupObjects.
CREATE TABLE LXGroups (
    CodeID   INT PRIMARY KEY,
    CodeName VARCHAR(40) NOT NULL
);
INSERT INTO LXGroups VALUES (1, '9002 A-D / VETS 200'), (2, '9002 E');

CREATE OR REPLACE VIEW DefaultCohortRanges AS
SELECT p.CodeID AS ProgramYearID, q.ReportQuarterID, c.CohortAbbrv,
       LAST_DAY(p.StartDate + INTERVAL (3 * q.ReportQuarterID - 1 - c.LagMonths) MONTH) + INTERVAL 1 DAY - INTERVAL 12 MONTH AS ProgramStartDate,
       LAST_DAY(p.StartDate + INTERVAL (3 * q.ReportQuarterID - 1 - c.LagMonths) MONTH) AS ProgramEndDate
FROM ProgramYears p CROSS JOIN ReportQuarters q CROSS JOIN Cohorts c;

CREATE TABLE IF NOT EXISTS ReportingOptions (
    ApplicationID  INT NOT NULL,
    UserID         INT NOT NULL,
    LXGroupID      INT NOT NULL,
    ProgramYearID  INT NOT NULL,
    ReportQtrDueID INT NOT NULL,
    StateID        INT NOT NULL,
    CaseManager    VARCHAR(100) NOT NULL DEFAULT '',
    WIBName        VARCHAR(100) NOT NULL DEFAULT '',
    OfficeName     VARCHAR(100) NOT NULL DEFAULT '',
    UserField1     VARCHAR(100) NOT NULL DEFAULT '',
    UserField2     VARCHAR(100) NOT NULL DEFAULT '',
    SavedAt        DATETIME(6) NOT NULL,
    PRIMARY KEY (ApplicationID, UserID)
);
CREATE TABLE IF NOT EXISTS ReportingOptionRanges LIKE WIAData.ReportingOptionRanges;


DROP PROCEDURE IF EXISTS spGetLXReportingOptions;
DROP PROCEDURE IF EXISTS spGetLXProgramYearRanges;
DROP PROCEDURE IF EXISTS spUpdateLXReportingOptions;
DROP PROCEDURE IF EXISTS spGetFilters;
DROP FUNCTION IF EXISTS fnOptionDate;

DELIMITER //

-- A date as frmLXRepOptions sends it (CStr of a date: month/day/year, maybe with a time, or
-- year-month-day); NULL when empty or not a date.
CREATE FUNCTION fnOptionDate(p VARCHAR(40)) RETURNS DATE DETERMINISTIC
BEGIN
    DECLARE d VARCHAR(40) DEFAULT SUBSTRING_INDEX(TRIM(IFNULL(p, '')), ' ', 1);
    DECLARE CONTINUE HANDLER FOR SQLWARNING, SQLEXCEPTION RETURN NULL;
    RETURN IF(d = '', NULL, IF(d LIKE '____-%', CAST(d AS DATE), STR_TO_DATE(d, '%m/%d/%Y')));
END //

-- frmLXRepOptions.populateLXreportingOptions: 0 program years, 1 quarters, 2 the user's saved
-- options, 3-7 the case managers, WIB names, office names, user fields 1 and 2 found in the
-- imported participants, 8 groups, 9 the saved custom ranges, 10 states.
CREATE PROCEDURE spGetLXReportingOptions(IN ApplicationID INT, IN UserID INT)
BEGIN
    SELECT CodeID, CodeName FROM ProgramYears ORDER BY CodeID;
    SELECT ReportQuarterID, ReportQuarterDueDate FROM ReportQuarters ORDER BY ReportQuarterID;
    SELECT o.LXGroupID, o.ProgramYearID, o.ReportQtrDueID, s.StateCode, o.CaseManager,
           o.WIBName, o.OfficeName, o.UserField1, o.UserField2
    FROM ReportingOptions o JOIN States s ON s.StateID = o.StateID
    WHERE o.ApplicationID = ApplicationID AND o.UserID = UserID;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS CaseManager
    FROM (SELECT p.CaseManager AS v FROM LXParticipant p WHERE p.UserID = UserID AND p.CaseManager <> ''
          UNION SELECT e.CaseManager FROM LX9002EEmployer e WHERE e.UserID = UserID AND e.CaseManager <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS WIBName
    FROM (SELECT p.WIBName AS v FROM LXParticipant p WHERE p.UserID = UserID AND p.WIBName <> ''
          UNION SELECT e.WIBName FROM LX9002EEmployer e WHERE e.UserID = UserID AND e.WIBName <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS OfficeName
    FROM (SELECT p.OfficeName AS v FROM LXParticipant p WHERE p.UserID = UserID AND p.OfficeName <> ''
          UNION SELECT e.OfficeName FROM LX9002EEmployer e WHERE e.UserID = UserID AND e.OfficeName <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS UserField1
    FROM (SELECT p.UserField1 AS v FROM LXParticipant p WHERE p.UserID = UserID AND p.UserField1 <> ''
          UNION SELECT e.UserField1 FROM LX9002EEmployer e WHERE e.UserID = UserID AND e.UserField1 <> '') t;
    SELECT ROW_NUMBER() OVER (ORDER BY v) AS RecordID, v AS UserField2
    FROM (SELECT p.UserField2 AS v FROM LXParticipant p WHERE p.UserID = UserID AND p.UserField2 <> ''
          UNION SELECT e.UserField2 FROM LX9002EEmployer e WHERE e.UserID = UserID AND e.UserField2 <> '') t;
    SELECT CodeID, CodeName FROM LXGroups ORDER BY CodeID;
    SELECT r.CohortAbbrv, r.ProgramStartDate, r.ProgramEndDate FROM ReportingOptionRanges r
    WHERE r.ApplicationID = ApplicationID AND r.UserID = UserID;
    SELECT StateID, StateName, StateCode FROM States ORDER BY StateName;
END //

-- frmLXRepOptions.refreshData ("Dynamic": the ranges saved last for the same group, program
-- year and quarter, else the defaults) and btnReset ("Default"): one table of ranges.
CREATE PROCEDURE spGetLXProgramYearRanges(IN nProgramYearID INT, IN nQuarterID INT, IN ApplAbbrv VARCHAR(10),
    IN nLXGroupID INT, IN cDateType VARCHAR(10))
BEGIN
    DECLARE a INT;
    DECLARE u INT;
    IF cDateType = 'Dynamic' THEN
        SELECT o.ApplicationID, o.UserID INTO a, u FROM ReportingOptions o
        WHERE o.LXGroupID = nLXGroupID AND o.ProgramYearID = nProgramYearID AND o.ReportQtrDueID = nQuarterID
        ORDER BY o.SavedAt DESC LIMIT 1;
    END IF;
    IF u IS NULL THEN
        SELECT CohortAbbrv, ProgramStartDate, ProgramEndDate FROM DefaultCohortRanges
        WHERE ProgramYearID = nProgramYearID AND ReportQuarterID = nQuarterID;
    ELSE
        SELECT CohortAbbrv, ProgramStartDate, ProgramEndDate FROM ReportingOptionRanges
        WHERE ApplicationID = a AND UserID = u;
    END IF;
END //

-- frmLXRepOptions.saveReportOptions: stores the user's options and custom ranges; a cohort
-- whose dates are left empty gets its default range.
CREATE PROCEDURE spUpdateLXReportingOptions(IN nLXGroupID INT, IN nProgramYearID INT, IN nQuarterID INT,
    IN nStateID INT, IN dtABEStDt VARCHAR(40), IN dtABEEndDt VARCHAR(40), IN dtABStDt VARCHAR(40),
    IN dtABEndDt VARCHAR(40), IN dtCDEERStDt VARCHAR(40), IN dtCDEEREndDt VARCHAR(40),
    IN dtCDRetStDt VARCHAR(40), IN dtCDRetEndDt VARCHAR(40), IN cApplicationID INT, IN nUserID INT,
    IN pcCaseManager VARCHAR(100), IN pcWIBName VARCHAR(100), IN pcOfficeName VARCHAR(100),
    IN pcUserField1 VARCHAR(100), IN pcUserField2 VARCHAR(100))
BEGIN
    REPLACE INTO ReportingOptions VALUES (cApplicationID, nUserID, nLXGroupID, nProgramYearID,
        nQuarterID, nStateID, IFNULL(pcCaseManager, ''), IFNULL(pcWIBName, ''), IFNULL(pcOfficeName, ''),
        IFNULL(pcUserField1, ''), IFNULL(pcUserField2, ''), NOW(6));
    DELETE FROM ReportingOptionRanges WHERE ApplicationID = cApplicationID AND UserID = nUserID;
    INSERT INTO ReportingOptionRanges
    SELECT cApplicationID, nUserID, d.CohortAbbrv,
           IF(x.s IS NULL OR x.e IS NULL, d.ProgramStartDate, x.s), IF(x.s IS NULL OR x.e IS NULL, d.ProgramEndDate, x.e)
    FROM DefaultCohortRanges d JOIN (
        SELECT 'PARTIC' AS c, fnOptionDate(dtABEStDt) AS s, fnOptionDate(dtABEEndDt) AS e
        UNION ALL SELECT 'YOUTHEXIT', fnOptionDate(dtABStDt), fnOptionDate(dtABEndDt)
        UNION ALL SELECT 'ENTEREMPLOY', fnOptionDate(dtCDEERStDt), fnOptionDate(dtCDEEREndDt)
        UNION ALL SELECT 'RETEARNINGS', fnOptionDate(dtCDRetStDt), fnOptionDate(dtCDRetEndDt)) x ON x.c = d.CohortAbbrv
    WHERE d.ProgramYearID = nProgramYearID AND d.ReportQuarterID = nQuarterID;
END //

-- clsFilter.getFilters: the filters saved in the user's options (empty value: not applied).
CREATE PROCEDURE spGetFilters(IN nApplicationID INT, IN nUserID INT)
BEGIN
    SELECT 'Case Manager' AS colName, CaseManager AS colValue FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'WIB Name', WIBName FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'Office Name', OfficeName FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'User Field 1', UserField1 FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID
    UNION ALL SELECT 'User Field 2', UserField2 FROM ReportingOptions WHERE ApplicationID = nApplicationID AND UserID = nUserID;
END //

DELIMITER ;

-- ZalleTiaData -------------------------------------------------------------------------------
-- LX menu items that open a group's own form or report (by FormName or ReportName) are enabled
-- only while that group is chosen; every other item stays as it is.
USE ZalleTiaData;

DROP TABLE IF EXISTS LXGroupObjects;
CREATE TABLE LXGroupObjects (
    LXGroupID  INT NOT NULL,                         -- LXData.LXGroups.CodeID
    ObjectName VARCHAR(100) NOT NULL,                -- a MenuItems FormName or ReportName
    PRIMARY KEY (LXGroupID, ObjectName)
);
INSERT INTO LXGroupObjects VALUES
    (1, 'rptLX9002ASummary'), (1, 'rptLX9002BSummary'), (1, 'rptLX9002CSummary'),
    (1, 'rptVet200ADvop'), (1, 'rptVet200BLver'), (1, 'rptVet200CDvopLver'),
    (2, 'frmLX9002SourceTable');

DROP PROCEDURE IF EXISTS spUpdateMenuItems;
DELIMITER //
-- frmLXRepOptions.updateMenu: enables the LX group's own menu items and disables the other
-- groups' ones.
CREATE PROCEDURE spUpdateMenuItems(IN nLXGroupID INT)
BEGIN
    UPDATE MenuItems m
    JOIN Applications a ON a.ApplicationID = m.ApplicationID AND a.ApplicationAbbrv = 'LX'
    JOIN (SELECT ObjectName, MAX(LXGroupID = nLXGroupID) AS Shown FROM LXGroupObjects GROUP BY ObjectName) g
      ON g.ObjectName IN (m.FormName, m.ReportName)
    SET m.Active = g.Shown;
END //
DELIMITER ;
