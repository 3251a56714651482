-- Import, WIA part: the WIA temp tables (WIATempData) that spBCPFile fills, the
-- WIA participant, counts, Table O, import error, reporting option, performance outcome group
-- and metric tables (WIAData), and the import procedures frmImport calls: spBCPFile,
-- spRecreateWIATmpTableView, spWIARunErrorCheck, spWIARunWarningCheck, spWIAAddData,
-- spWIAExecPerformanceOutcomeGroupCalc, spWIAExecMetricCalc, their spTableOWIA... versions, and
-- spWIARVRunErrorCheck / spWIARVAddData for counts files. data/SCHEMA.md describes the tables.
-- Tables that other issues add columns to are created only if missing, so their ALTERs stay.

USE WIATempData;

-- Raw rows as loaded (text, checked by the error check); IsAdded marks rows already added.
DROP TABLE IF EXISTS WIATmpParticipant;
CREATE TABLE WIATmpParticipant (
    UserID INT NOT NULL, FileRecordLayoutTypeID INT NOT NULL, ObsNumber INT NOT NULL,
    IndividualIdentifier VARCHAR(100), FundingStreamAbbrv VARCHAR(100), DateOfBirth VARCHAR(100),
    WIBName VARCHAR(100), OfficeName VARCHAR(100), CaseManager VARCHAR(100),
    UserField1 VARCHAR(100), UserField2 VARCHAR(100),
    ParticipationDate VARCHAR(100), ExitDate VARCHAR(100),
    EmployedAtParticipation VARCHAR(100), HasDiplomaAtParticipation VARCHAR(100),
    BasicSkillsDeficient VARCHAR(100), ReceivedTraining VARCHAR(100), CredentialAttained VARCHAR(100),
    EFLGain VARCHAR(100), WagesQ1 VARCHAR(100), WagesQ2 VARCHAR(100), WagesQ3 VARCHAR(100),
    EducationQ1 VARCHAR(100), EducationQ3 VARCHAR(100),
    IsAdded INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ObsNumber)
);

DROP TABLE IF EXISTS WIATmpRVCounts;
CREATE TABLE WIATmpRVCounts (
    UserID INT NOT NULL, FileRecordLayoutTypeID INT NOT NULL, ObsNumber INT NOT NULL,
    ItemCode VARCHAR(100), ReportedValue VARCHAR(100),
    IsAdded INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ObsNumber)
);

DROP PROCEDURE IF EXISTS spBCPFile;
DELIMITER //
-- frmImport.loadToDB: loads the file at cFilePath (a path on the database server) into this
-- temp database as the layout's format file under cFormatFilePath describes; returns 0, or 1
-- with cErrorMessage.
CREATE PROCEDURE spBCPFile(IN cFilePath VARCHAR(1000), IN cApplAbbrv VARCHAR(10), IN nUserID INT,
                           IN nFileRecordLayoutTypeID INT, IN cFormatFilePath VARCHAR(1000),
                           OUT cErrorMessage VARCHAR(1000))
BEGIN
    DECLARE nError INT;
    CALL WIALXSystem.spBCPLoad(DATABASE(), cFilePath, cApplAbbrv, nUserID, nFileRecordLayoutTypeID,
                               cFormatFilePath, cErrorMessage, nError);
    SELECT nError AS ErrorValue;
END //
DELIMITER ;

USE WIAData;

CREATE TABLE IF NOT EXISTS FundingStream (
    FundingStreamID    INT PRIMARY KEY,
    FundingStreamAbbrv VARCHAR(10) NOT NULL UNIQUE,   -- as clsReports/frmExportWorksheet spell it
    FundingStreamName  VARCHAR(50) NOT NULL
);
INSERT IGNORE INTO FundingStream VALUES
    (1, 'Adult', 'Adult'), (2, 'DW', 'Dislocated Worker'), (3, 'NEG', 'National Emergency Grant'),
    (4, 'OY', 'Older Youth'), (5, 'YY', 'Younger Youth');

-- One row per participant (funding stream record) of the user's last WIA extract.
CREATE TABLE IF NOT EXISTS WIAParticipant (
    ParticipantID             INT AUTO_INCREMENT PRIMARY KEY,
    UserID                    INT NOT NULL,
    ObsNumber                 INT NOT NULL,             -- row of the imported file
    IndividualIdentifier      VARCHAR(20) NOT NULL,     -- SSN, 9 digits
    FundingStreamAbbrv        VARCHAR(10) NOT NULL,     -- FundingStream.FundingStreamAbbrv
    DateOfBirth               DATE NULL,
    WIBName                   VARCHAR(100) NULL,
    OfficeName                VARCHAR(100) NULL,
    CaseManager               VARCHAR(100) NULL,
    UserField1                VARCHAR(100) NULL,
    UserField2                VARCHAR(100) NULL,
    ParticipationDate         DATE NOT NULL,
    ExitDate                  DATE NULL,                -- NULL: not exited
    EmployedAtParticipation   TINYINT NOT NULL DEFAULT 0,
    HasDiplomaAtParticipation TINYINT NOT NULL DEFAULT 0,
    BasicSkillsDeficient      TINYINT NOT NULL DEFAULT 0,
    ReceivedTraining          TINYINT NOT NULL DEFAULT 0,
    CredentialAttained        TINYINT NOT NULL DEFAULT 0,
    EFLGain                   TINYINT NOT NULL DEFAULT 0,
    WagesQ1                   DECIMAL(12,2) NOT NULL DEFAULT 0,  -- earnings in quarter n after exit
    WagesQ2                   DECIMAL(12,2) NOT NULL DEFAULT 0,
    WagesQ3                   DECIMAL(12,2) NOT NULL DEFAULT 0,
    EducationQ1               TINYINT NOT NULL DEFAULT 0,        -- in education/training in Q1 after exit
    EducationQ3               TINYINT NOT NULL DEFAULT 0,
    INDEX (UserID, FundingStreamAbbrv)
);

-- The same for the Table O import (kept apart so Table O never replaces the user's extract).
CREATE TABLE IF NOT EXISTS WIATableOParticipant LIKE WIAParticipant;

-- Rows and reasons found by the error and warning checks (the "Import Errors" report).
CREATE TABLE IF NOT EXISTS ImportErrors (
    ImportErrorID          INT AUTO_INCREMENT PRIMARY KEY,
    UserID                 INT NOT NULL,
    FileRecordLayoutTypeID INT NOT NULL,
    ObsNumber              INT NOT NULL,
    RecordIdentifier       VARCHAR(100) NULL,   -- IndividualIdentifier / ItemCode of the row
    ColumnName             VARCHAR(64) NOT NULL,
    ColumnValue            VARCHAR(100) NULL,
    ErrorType              VARCHAR(10) NOT NULL, -- 'Error' (stops the import) or 'Warning'
    ErrorMessage           VARCHAR(255) NOT NULL,
    ImportDate             DATETIME NOT NULL,
    INDEX (UserID, FileRecordLayoutTypeID)
);

-- Reported counts of the counts files, by layout (602 annual 9091, 603 quarterly 9090).
CREATE TABLE IF NOT EXISTS WIARVCounts (
    UserID                 INT NOT NULL,
    FileRecordLayoutTypeID INT NOT NULL,
    ItemCode               VARCHAR(20) NOT NULL,
    ReportedValue          DECIMAL(14,2) NOT NULL,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ItemCode)
);

-- The calculations read each user's saved reporting options from ReportingOptions
-- (filters) and ReportingOptionRanges (cohort date ranges), loaded by 14_options.sql.

-- The performance outcome groups: GroupID is '<stream>-<measure>-<n>'; group 1 of a measure
-- is its numerator (success), group 2 the rest of its denominator. AE has only group 1.
DROP TABLE IF EXISTS WIAPerfGroupDef;
CREATE TABLE WIAPerfGroupDef (
    GroupID            VARCHAR(20) PRIMARY KEY,
    FundingStreamAbbrv VARCHAR(10) NOT NULL,   -- Adult, DW, NEG, OY, YY, or Youth (all youth)
    MeasureAbbrv       VARCHAR(10) NOT NULL,
    MeasureName        VARCHAR(100) NOT NULL,
    GroupDesc          VARCHAR(255) NOT NULL,
    InNumerator        TINYINT NOT NULL,
    SortOrder          INT NOT NULL
);
INSERT INTO WIAPerfGroupDef
SELECT CONCAT(f.fs, '-', m.ma, '-', m.n), f.fs, m.ma, m.mn, m.gd, m.n = 1, f.o * 100 + m.o
FROM (SELECT 'Adult' fs, 1 o UNION ALL SELECT 'DW', 2 UNION ALL SELECT 'NEG', 3 UNION ALL SELECT 'OY', 4) f
JOIN (SELECT 'EER' ma, 1 n, 'Entered Employment Rate' mn, 'Exited in the employment cohort, not employed at participation, employed in the 1st quarter after exit' gd, 1 o
      UNION ALL SELECT 'EER', 2, 'Entered Employment Rate', 'Exited in the employment cohort, not employed at participation, not employed in the 1st quarter after exit', 2
      UNION ALL SELECT 'ERR', 1, 'Employment Retention Rate', 'Exited in the earnings cohort, employed in the 1st quarter after exit and in the 2nd and 3rd', 3
      UNION ALL SELECT 'ERR', 2, 'Employment Retention Rate', 'Exited in the earnings cohort, employed in the 1st quarter after exit, not in the 2nd or 3rd', 4
      UNION ALL SELECT 'AE', 1, 'Average Earnings', 'Exited in the earnings cohort, employed in the 1st, 2nd and 3rd quarters after exit', 5
      UNION ALL SELECT 'CR', 1, 'Employment and Credential Rate', 'Exited in the employment cohort after training (all older youth), attained a credential', 6
      UNION ALL SELECT 'CR', 2, 'Employment and Credential Rate', 'Exited in the employment cohort after training (all older youth), no credential', 7) m
  ON NOT (f.fs = 'OY' AND m.ma = 'AE')
UNION ALL SELECT 'YY-DR-1', 'YY', 'DR', 'Diploma or Equivalent Rate', 'Exited in the youth cohort without a diploma at participation, attained one', 1, 501
UNION ALL SELECT 'YY-DR-2', 'YY', 'DR', 'Diploma or Equivalent Rate', 'Exited in the youth cohort without a diploma at participation, did not attain one', 0, 502
UNION ALL SELECT 'YY-RR-1', 'YY', 'RR', 'Retention Rate', 'Exited in the earnings cohort, employed or in education in the 3rd quarter after exit', 1, 503
UNION ALL SELECT 'YY-RR-2', 'YY', 'RR', 'Retention Rate', 'Exited in the earnings cohort, neither employed nor in education in the 3rd quarter after exit', 0, 504
UNION ALL SELECT 'Youth-PA-1', 'Youth', 'PA', 'Placement in Employment or Education', 'Youth exited in the employment cohort, not employed at participation, employed or in education in the 1st quarter after exit', 1, 601
UNION ALL SELECT 'Youth-PA-2', 'Youth', 'PA', 'Placement in Employment or Education', 'Youth exited in the employment cohort, not employed at participation, neither employed nor in education in the 1st quarter after exit', 0, 602
UNION ALL SELECT 'Youth-AT-1', 'Youth', 'AT', 'Attainment of Degree or Certificate', 'Youth exited in the employment cohort, attained a degree or certificate', 1, 603
UNION ALL SELECT 'Youth-AT-2', 'Youth', 'AT', 'Attainment of Degree or Certificate', 'Youth exited in the employment cohort, no degree or certificate', 0, 604
UNION ALL SELECT 'Youth-LN-1', 'Youth', 'LN', 'Literacy or Numeracy Gains', 'Basic skills deficient youth participating in the youth cohort, gained an educational functioning level', 1, 605
UNION ALL SELECT 'Youth-LN-2', 'Youth', 'LN', 'Literacy or Numeracy Gains', 'Basic skills deficient youth participating in the youth cohort, no gain', 0, 606;

-- Each participant's performance outcome groups (spWIAExecPerformanceOutcomeGroupCalc).
CREATE TABLE IF NOT EXISTS WIAPerfGroup (
    UserID        INT NOT NULL,
    ParticipantID INT NOT NULL,   -- WIAParticipant.ParticipantID
    GroupID       VARCHAR(20) NOT NULL,
    PRIMARY KEY (ParticipantID, GroupID),
    INDEX (UserID, GroupID)
);
CREATE TABLE IF NOT EXISTS WIATableOPerfGroup LIKE WIAPerfGroup;   -- over WIATableOParticipant

-- The metrics (spWIAExecMetricCalc): per user, stream and measure. Result: 100 * Numerator /
-- Denominator for rates; Numerator / Denominator (dollars, Q2 + Q3 earnings) for AE.
CREATE TABLE IF NOT EXISTS WIAMetric (
    UserID             INT NOT NULL,
    FundingStreamAbbrv VARCHAR(10) NOT NULL,
    MeasureAbbrv       VARCHAR(10) NOT NULL,
    MeasureName        VARCHAR(100) NOT NULL,
    Numerator          DECIMAL(14,2) NOT NULL,
    Denominator        INT NOT NULL,
    Result             DECIMAL(14,2) NULL,
    PRIMARY KEY (UserID, FundingStreamAbbrv, MeasureAbbrv)
);

-- ETA 9091 Table O, one row per local area (WIBName) of the Table O import. O1..O57 are the
-- form's txtO1..txtO57: O1-O4 participants served (Adult, DW, OY, YY), O5-O8 exiters; from O9
-- pairs of negotiated (odd, typed on frmNegVal) and actual (even, calculated) levels: O9/O10
-- customer satisfaction participants, O11/O12 employers, O13-O18 EER Adult/DW/OY, O19-O26
-- retention Adult/DW/OY/YY, O27-O32 average earnings Adult/DW/OY earnings increase, O33-O40
-- credential Adult/DW/OY and YY diploma, O41/O42 YY skill attainment, O43/O44 youth placement,
-- O45/O46 youth attainment, O47/O48 literacy/numeracy, O49-O52 other state indicators, O53-O55
-- overall status (not met/met/exceeded), O56/O57 their descriptions.
CREATE TABLE IF NOT EXISTS TableO (
    LocalAreaID       INT AUTO_INCREMENT PRIMARY KEY,
    UserID            INT NOT NULL,
    ETAAssignedNumber VARCHAR(20) NULL,
    LocalAreaName     VARCHAR(100) NOT NULL,
    O1 VARCHAR(20), O2 VARCHAR(20), O3 VARCHAR(20), O4 VARCHAR(20), O5 VARCHAR(20), O6 VARCHAR(20),
    O7 VARCHAR(20), O8 VARCHAR(20), O9 VARCHAR(20), O10 VARCHAR(20), O11 VARCHAR(20), O12 VARCHAR(20),
    O13 VARCHAR(20), O14 VARCHAR(20), O15 VARCHAR(20), O16 VARCHAR(20), O17 VARCHAR(20), O18 VARCHAR(20),
    O19 VARCHAR(20), O20 VARCHAR(20), O21 VARCHAR(20), O22 VARCHAR(20), O23 VARCHAR(20), O24 VARCHAR(20),
    O25 VARCHAR(20), O26 VARCHAR(20), O27 VARCHAR(20), O28 VARCHAR(20), O29 VARCHAR(20), O30 VARCHAR(20),
    O31 VARCHAR(20), O32 VARCHAR(20), O33 VARCHAR(20), O34 VARCHAR(20), O35 VARCHAR(20), O36 VARCHAR(20),
    O37 VARCHAR(20), O38 VARCHAR(20), O39 VARCHAR(20), O40 VARCHAR(20), O41 VARCHAR(20), O42 VARCHAR(20),
    O43 VARCHAR(20), O44 VARCHAR(20), O45 VARCHAR(20), O46 VARCHAR(20), O47 VARCHAR(20), O48 VARCHAR(20),
    O49 VARCHAR(20), O50 VARCHAR(20), O51 VARCHAR(20), O52 VARCHAR(20), O53 VARCHAR(20), O54 VARCHAR(20),
    O55 VARCHAR(20), O56 TEXT, O57 TEXT,
    UNIQUE (UserID, LocalAreaName)
);

-- The temp tables as this database sees them (rebuilt by spRecreateWIATmpTableView).
CREATE OR REPLACE VIEW vwWIATmpParticipant AS SELECT * FROM WIATempData.WIATmpParticipant;
CREATE OR REPLACE VIEW vwWIATmpRVCounts AS SELECT * FROM WIATempData.WIATmpRVCounts;

DROP PROCEDURE IF EXISTS spRecreateWIATmpTableView;
DROP PROCEDURE IF EXISTS spWIACheckRows;
DROP PROCEDURE IF EXISTS spWIARunErrorCheck;
DROP PROCEDURE IF EXISTS spWIARunWarningCheck;
DROP PROCEDURE IF EXISTS spTableOWIARunErrorCheck;
DROP PROCEDURE IF EXISTS spTableOWIARunWarningCheck;
DROP PROCEDURE IF EXISTS spWIAAddRows;
DROP PROCEDURE IF EXISTS spWIAAddData;
DROP PROCEDURE IF EXISTS spTableOWIAAddData;
DROP PROCEDURE IF EXISTS spWIACalcGroups;
DROP PROCEDURE IF EXISTS spWIAExecPerformanceOutcomeGroupCalc;
DROP PROCEDURE IF EXISTS spTableOWIAExecPerformanceOutcomeGroupCalc;
DROP PROCEDURE IF EXISTS spWIAExecMetricCalc;
DROP PROCEDURE IF EXISTS spTableOWIAExecMetricCalc;
DROP PROCEDURE IF EXISTS spWIARVRunErrorCheck;
DROP PROCEDURE IF EXISTS spWIARVAddData;

DELIMITER //

-- frmImport.addDataToAppDB: points this database's vwWIATmp... views at its temp database
-- (WIALXSystem.DBNames), so the checks and adds read what spBCPFile loaded.
CREATE PROCEDURE spRecreateWIATmpTableView(IN AppAbbrv VARCHAR(10), IN UserID VARCHAR(20))
BEGIN
    DECLARE vTemp VARCHAR(100);
    SELECT TempDBName INTO vTemp FROM WIALXSystem.DBNames WHERE DBName = DATABASE() LIMIT 1;
    SET vTemp = IFNULL(vTemp, 'WIATempData');
    SET @sql = CONCAT('CREATE OR REPLACE VIEW `', DATABASE(), '`.vwWIATmpParticipant AS SELECT * FROM `', vTemp, '`.WIATmpParticipant');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    SET @sql = CONCAT('CREATE OR REPLACE VIEW `', DATABASE(), '`.vwWIATmpRVCounts AS SELECT * FROM `', vTemp, '`.WIATmpRVCounts');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
END //

-- The checks of a loaded WIA extract (layout 601, or 604 for Table O). 'Error' replaces the
-- user's import errors of the layout: identifier not 9 digits, unknown funding stream, dates
-- missing or not dates, exit before participation, flags not 0/1, wages not amounts, the same
-- individual twice in a stream; pbContinue is 0 when there is any (the import stops).
-- 'Warning' replaces the warnings: WIB or office missing, youth age outside the stream's
-- range, wages without an exit; pbContinue is 0 when more than half the rows have one.
CREATE PROCEDURE spWIACheckRows(IN pnUserID INT, IN pnLayoutID INT, IN pcType VARCHAR(10), OUT pbContinue BOOLEAN)
BEGIN
    DECLARE db VARCHAR(64) DEFAULT DATABASE();
    DELETE FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnLayoutID
        AND (pcType = 'Error' OR ErrorType = 'Warning');
    IF pcType = 'Error' THEN
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'IndividualIdentifier',
            "{c} NOT REGEXP '^[0-9]{9}$'", 'Error', 'Individual identifier (SSN) must be 9 digits');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'FundingStreamAbbrv',
            CONCAT('TRIM({c}) NOT IN (SELECT FundingStreamAbbrv FROM `', db, '`.FundingStream)'), 'Error', 'Funding stream must be Adult, DW, NEG, OY or YY');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'DateOfBirth,ParticipationDate',
            'WIALXSystem.fnImportDate({c}) IS NULL', 'Error', 'Date missing or not a date (yyyy-mm-dd or mm/dd/yyyy)');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'ExitDate',
            "TRIM({c}) <> '' AND WIALXSystem.fnImportDate({c}) IS NULL", 'Error', 'Exit date is not a date (yyyy-mm-dd or mm/dd/yyyy)');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'ExitDate',
            'WIALXSystem.fnImportDate({c}) < WIALXSystem.fnImportDate(ParticipationDate)', 'Error', 'Exit date before the participation date');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier',
            'EmployedAtParticipation,HasDiplomaAtParticipation,BasicSkillsDeficient,ReceivedTraining,CredentialAttained,EFLGain,EducationQ1,EducationQ3',
            "TRIM({c}) NOT IN ('', '0', '1')", 'Error', 'Must be 0 or 1');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'WagesQ1,WagesQ2,WagesQ3',
            'IFNULL(WIALXSystem.fnImportNumber({c}), -1) < 0', 'Error', 'Wages must be an amount of 0 or more');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'IndividualIdentifier',
            CONCAT('({c}, FundingStreamAbbrv) IN (SELECT IndividualIdentifier, FundingStreamAbbrv FROM `', db, '`.vwWIATmpParticipant WHERE UserID = ',
                   pnUserID, ' AND FileRecordLayoutTypeID = ', pnLayoutID, ' GROUP BY 1, 2 HAVING COUNT(*) > 1)'),
            'Error', 'The individual appears more than once in the funding stream');
        SET pbContinue = NOT EXISTS (SELECT 1 FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnLayoutID AND ErrorType = 'Error');
    ELSE
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'WIBName,OfficeName',
            "TRIM({c}) = ''", 'Warning', 'Missing: the row counts under no WIB/office');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'DateOfBirth',
            "FundingStreamAbbrv IN ('OY', 'YY') AND TIMESTAMPDIFF(YEAR, WIALXSystem.fnImportDate({c}), WIALXSystem.fnImportDate(ParticipationDate)) NOT BETWEEN IF(FundingStreamAbbrv = 'OY', 19, 14) AND IF(FundingStreamAbbrv = 'OY', 21, 18)",
            'Warning', 'Age at participation outside the youth funding stream''s range');
        CALL WIALXSystem.spImportCheck(db, 'vwWIATmpParticipant', pnUserID, pnLayoutID, 'IndividualIdentifier', 'ExitDate',
            "TRIM({c}) = '' AND WIALXSystem.fnImportNumber(WagesQ1) + WIALXSystem.fnImportNumber(WagesQ2) + WIALXSystem.fnImportNumber(WagesQ3) > 0",
            'Warning', 'Wages after exit reported without an exit date');
        SET pbContinue = (SELECT COUNT(DISTINCT ObsNumber) FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnLayoutID AND ErrorType = 'Warning') * 2
                      <= (SELECT COUNT(*) FROM vwWIATmpParticipant WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnLayoutID);
    END IF;
END //

-- frmImport.validateFile (WIA extract).
CREATE PROCEDURE spWIARunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL spWIACheckRows(pnUserID, 601, 'Error', pbContinue);
END //

CREATE PROCEDURE spWIARunWarningCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL spWIACheckRows(pnUserID, 601, 'Warning', pbContinue);
END //

-- frmImport.validateFile (Table O import).
CREATE PROCEDURE spTableOWIARunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL spWIACheckRows(pnUserID, 604, 'Error', pbContinue);
END //

CREATE PROCEDURE spTableOWIARunWarningCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL spWIACheckRows(pnUserID, 604, 'Warning', pbContinue);
END //

-- Replaces, for each user with rows of the layout not yet added and no import errors, the
-- user's rows of pcTarget (WIAParticipant or WIATableOParticipant) with the loaded rows.
CREATE PROCEDURE spWIAAddRows(IN pnLayoutID INT, IN pcTarget VARCHAR(64))
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpWIAAddUsers;
    CREATE TEMPORARY TABLE tmpWIAAddUsers AS
        SELECT DISTINCT UserID FROM vwWIATmpParticipant t WHERE FileRecordLayoutTypeID = pnLayoutID AND IsAdded = 0
          AND NOT EXISTS (SELECT 1 FROM ImportErrors e WHERE e.UserID = t.UserID AND e.FileRecordLayoutTypeID = pnLayoutID AND e.ErrorType = 'Error');
    SET @sql = CONCAT('DELETE FROM `', pcTarget, '` WHERE UserID IN (SELECT UserID FROM tmpWIAAddUsers)');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    SET @sql = CONCAT('INSERT INTO `', pcTarget, '` (UserID, ObsNumber, IndividualIdentifier, FundingStreamAbbrv, DateOfBirth, WIBName, ',
        'OfficeName, CaseManager, UserField1, UserField2, ParticipationDate, ExitDate, EmployedAtParticipation, HasDiplomaAtParticipation, ',
        'BasicSkillsDeficient, ReceivedTraining, CredentialAttained, EFLGain, WagesQ1, WagesQ2, WagesQ3, EducationQ1, EducationQ3) ',
        'SELECT t.UserID, t.ObsNumber, TRIM(t.IndividualIdentifier), f.FundingStreamAbbrv, WIALXSystem.fnImportDate(t.DateOfBirth), ',
        't.WIBName, t.OfficeName, t.CaseManager, t.UserField1, t.UserField2, WIALXSystem.fnImportDate(t.ParticipationDate), ',
        'WIALXSystem.fnImportDate(t.ExitDate), TRIM(t.EmployedAtParticipation) = ''1'', TRIM(t.HasDiplomaAtParticipation) = ''1'', ',
        'TRIM(t.BasicSkillsDeficient) = ''1'', TRIM(t.ReceivedTraining) = ''1'', TRIM(t.CredentialAttained) = ''1'', TRIM(t.EFLGain) = ''1'', ',
        'WIALXSystem.fnImportNumber(t.WagesQ1), WIALXSystem.fnImportNumber(t.WagesQ2), WIALXSystem.fnImportNumber(t.WagesQ3), ',
        'TRIM(t.EducationQ1) = ''1'', TRIM(t.EducationQ3) = ''1'' FROM vwWIATmpParticipant t ',
        'JOIN FundingStream f ON f.FundingStreamAbbrv = TRIM(t.FundingStreamAbbrv) ',
        'WHERE t.FileRecordLayoutTypeID = ', pnLayoutID, ' AND t.IsAdded = 0 AND t.UserID IN (SELECT UserID FROM tmpWIAAddUsers) ORDER BY t.UserID, t.ObsNumber');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    UPDATE vwWIATmpParticipant SET IsAdded = 1
    WHERE FileRecordLayoutTypeID = pnLayoutID AND UserID IN (SELECT UserID FROM tmpWIAAddUsers);
    DROP TEMPORARY TABLE tmpWIAAddUsers;
END //

-- frmImport.addDataToAppDB: the checked WIA extract becomes the user's WIAParticipant rows.
CREATE PROCEDURE spWIAAddData()
BEGIN
    CALL spWIAAddRows(601, 'WIAParticipant');
END //

CREATE PROCEDURE spTableOWIAAddData()
BEGIN
    CALL spWIAAddRows(604, 'WIATableOParticipant');
END //

-- Recomputes every user's performance outcome groups (WIAPerfGroupDef describes them) from
-- the participants and the user's saved reporting options: the filters, and the cohorts
-- ENTEREMPLOY (EER, CR, PA, AT: exit date), RETEARNINGS (ERR, AE, RR: exit date), YOUTHEXIT
-- (DR: exit date) and PARTIC (LN: participating during the range). No options: no limits.
CREATE PROCEDURE spWIACalcGroups(IN pbTableO BOOLEAN)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpWIAP, tmpWIAG;
    CREATE TEMPORARY TABLE tmpWIAG (UserID INT, ParticipantID INT, GroupID VARCHAR(20));
    CREATE TEMPORARY TABLE tmpWIAP AS
        SELECT p.*,
               IFNULL(p.ExitDate BETWEEN IFNULL(re.ProgramStartDate, '1000-01-01') AND IFNULL(re.ProgramEndDate, '9999-12-31'), 0) AS InEmploy,
               IFNULL(p.ExitDate BETWEEN IFNULL(rr.ProgramStartDate, '1000-01-01') AND IFNULL(rr.ProgramEndDate, '9999-12-31'), 0) AS InEarning,
               IFNULL(p.ExitDate BETWEEN IFNULL(ry.ProgramStartDate, '1000-01-01') AND IFNULL(ry.ProgramEndDate, '9999-12-31'), 0) AS InYouthExit,
               p.ParticipationDate <= IFNULL(rp.ProgramEndDate, '9999-12-31')
                   AND IFNULL(p.ExitDate, '9999-12-31') >= IFNULL(rp.ProgramStartDate, '1000-01-01') AS InPartic
        FROM (SELECT * FROM WIAParticipant WHERE NOT pbTableO UNION ALL SELECT * FROM WIATableOParticipant WHERE pbTableO) p
        LEFT JOIN ReportingOptions o ON o.UserID = p.UserID
        LEFT JOIN ReportingOptionRanges re ON re.UserID = p.UserID AND re.CohortAbbrv = 'ENTEREMPLOY'
        LEFT JOIN ReportingOptionRanges rr ON rr.UserID = p.UserID AND rr.CohortAbbrv = 'RETEARNINGS'
        LEFT JOIN ReportingOptionRanges ry ON ry.UserID = p.UserID AND ry.CohortAbbrv = 'YOUTHEXIT'
        LEFT JOIN ReportingOptionRanges rp ON rp.UserID = p.UserID AND rp.CohortAbbrv = 'PARTIC'
        WHERE (IFNULL(o.WIBName, '') = '' OR p.WIBName = o.WIBName)
          AND (IFNULL(o.OfficeName, '') = '' OR p.OfficeName = o.OfficeName)
          AND (IFNULL(o.CaseManager, '') = '' OR p.CaseManager = o.CaseManager)
          AND (IFNULL(o.UserField1, '') = '' OR p.UserField1 = o.UserField1)
          AND (IFNULL(o.UserField2, '') = '' OR p.UserField2 = o.UserField2);
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT(FundingStreamAbbrv, '-EER-', IF(WagesQ1 > 0, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('Adult', 'DW', 'NEG', 'OY') AND InEmploy AND EmployedAtParticipation = 0;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT(FundingStreamAbbrv, '-ERR-', IF(WagesQ2 > 0 AND WagesQ3 > 0, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('Adult', 'DW', 'NEG', 'OY') AND InEarning AND WagesQ1 > 0;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT(FundingStreamAbbrv, '-AE-1') FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('Adult', 'DW', 'NEG') AND InEarning AND WagesQ1 > 0 AND WagesQ2 > 0 AND WagesQ3 > 0;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT(FundingStreamAbbrv, '-CR-', IF(CredentialAttained = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('Adult', 'DW', 'NEG', 'OY') AND InEmploy AND (ReceivedTraining = 1 OR FundingStreamAbbrv = 'OY');
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT('YY-DR-', IF(CredentialAttained = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv = 'YY' AND InYouthExit AND HasDiplomaAtParticipation = 0;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT('YY-RR-', IF(WagesQ3 > 0 OR EducationQ3 = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv = 'YY' AND InEarning;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT('Youth-PA-', IF(WagesQ1 > 0 OR EducationQ1 = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('OY', 'YY') AND InEmploy AND EmployedAtParticipation = 0;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT('Youth-AT-', IF(CredentialAttained = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('OY', 'YY') AND InEmploy;
    INSERT INTO tmpWIAG SELECT UserID, ParticipantID, CONCAT('Youth-LN-', IF(EFLGain = 1, 1, 2)) FROM tmpWIAP
        WHERE FundingStreamAbbrv IN ('OY', 'YY') AND BasicSkillsDeficient = 1 AND InPartic;
    IF pbTableO THEN
        DELETE FROM WIATableOPerfGroup;
        INSERT INTO WIATableOPerfGroup (UserID, ParticipantID, GroupID) SELECT * FROM tmpWIAG;
    ELSE
        DELETE FROM WIAPerfGroup;
        INSERT INTO WIAPerfGroup (UserID, ParticipantID, GroupID) SELECT * FROM tmpWIAG;
    END IF;
    DROP TEMPORARY TABLE tmpWIAP, tmpWIAG;
END //

-- frmImport.execPerformanceCalcs, frmSetParams' Re-Calculate.
CREATE PROCEDURE spWIAExecPerformanceOutcomeGroupCalc()
BEGIN
    CALL spWIACalcGroups(FALSE);
END //

CREATE PROCEDURE spTableOWIAExecPerformanceOutcomeGroupCalc()
BEGIN
    CALL spWIACalcGroups(TRUE);
END //

-- frmImport.execMetricCalcs: every user's metrics from the performance outcome groups.
CREATE PROCEDURE spWIAExecMetricCalc()
BEGIN
    DELETE FROM WIAMetric;
    INSERT INTO WIAMetric (UserID, FundingStreamAbbrv, MeasureAbbrv, MeasureName, Numerator, Denominator, Result)
    SELECT g.UserID, d.FundingStreamAbbrv, d.MeasureAbbrv, d.MeasureName,
           SUM(IF(d.InNumerator = 1, IF(d.MeasureAbbrv = 'AE', p.WagesQ2 + p.WagesQ3, 1), 0)), COUNT(*),
           ROUND(IF(d.MeasureAbbrv = 'AE', 1, 100) * SUM(IF(d.InNumerator = 1, IF(d.MeasureAbbrv = 'AE', p.WagesQ2 + p.WagesQ3, 1), 0)) / COUNT(*), 2)
    FROM WIAPerfGroup g
    JOIN WIAPerfGroupDef d ON d.GroupID = g.GroupID
    JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID
    GROUP BY g.UserID, d.FundingStreamAbbrv, d.MeasureAbbrv, d.MeasureName;
END //

-- Table O: per user and local area (WIBName) of the Table O import, the participants served
-- (O1-O4) and exiters (O5-O8) of each stream and the actual performance levels (even O's);
-- the negotiated levels typed on frmNegVal stay.
CREATE PROCEDURE spTableOWIAExecMetricCalc()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpTOM;
    CREATE TEMPORARY TABLE tmpTOM AS
        SELECT g.UserID, IFNULL(NULLIF(p.WIBName, ''), '(No WIB)') AS LocalAreaName, d.FundingStreamAbbrv AS FS, d.MeasureAbbrv AS M,
               CAST(ROUND(IF(d.MeasureAbbrv = 'AE', 1, 100) * SUM(IF(d.InNumerator = 1, IF(d.MeasureAbbrv = 'AE', p.WagesQ2 + p.WagesQ3, 1), 0)) / COUNT(*), 2) AS CHAR) AS R
        FROM WIATableOPerfGroup g
        JOIN WIAPerfGroupDef d ON d.GroupID = g.GroupID
        JOIN WIATableOParticipant p ON p.ParticipantID = g.ParticipantID
        GROUP BY 1, 2, 3, 4;
    INSERT INTO TableO (UserID, LocalAreaName, O1, O2, O3, O4, O5, O6, O7, O8, O14, O16, O18, O20, O22, O24, O26,
                        O28, O30, O34, O36, O38, O40, O44, O46, O48)
    SELECT a.UserID, a.LocalAreaName, a.O1, a.O2, a.O3, a.O4, a.O5, a.O6, a.O7, a.O8,
           MAX(IF(m.FS = 'Adult' AND m.M = 'EER', m.R, NULL)), MAX(IF(m.FS = 'DW' AND m.M = 'EER', m.R, NULL)),
           MAX(IF(m.FS = 'OY' AND m.M = 'EER', m.R, NULL)), MAX(IF(m.FS = 'Adult' AND m.M = 'ERR', m.R, NULL)),
           MAX(IF(m.FS = 'DW' AND m.M = 'ERR', m.R, NULL)), MAX(IF(m.FS = 'OY' AND m.M = 'ERR', m.R, NULL)),
           MAX(IF(m.FS = 'YY' AND m.M = 'RR', m.R, NULL)), MAX(IF(m.FS = 'Adult' AND m.M = 'AE', m.R, NULL)),
           MAX(IF(m.FS = 'DW' AND m.M = 'AE', m.R, NULL)), MAX(IF(m.FS = 'Adult' AND m.M = 'CR', m.R, NULL)),
           MAX(IF(m.FS = 'DW' AND m.M = 'CR', m.R, NULL)), MAX(IF(m.FS = 'OY' AND m.M = 'CR', m.R, NULL)),
           MAX(IF(m.FS = 'YY' AND m.M = 'DR', m.R, NULL)), MAX(IF(m.M = 'PA', m.R, NULL)),
           MAX(IF(m.M = 'AT', m.R, NULL)), MAX(IF(m.M = 'LN', m.R, NULL))
    FROM (SELECT UserID, IFNULL(NULLIF(WIBName, ''), '(No WIB)') AS LocalAreaName,
                 SUM(FundingStreamAbbrv = 'Adult') AS O1, SUM(FundingStreamAbbrv = 'DW') AS O2,
                 SUM(FundingStreamAbbrv = 'OY') AS O3, SUM(FundingStreamAbbrv = 'YY') AS O4,
                 SUM(FundingStreamAbbrv = 'Adult' AND ExitDate IS NOT NULL) AS O5, SUM(FundingStreamAbbrv = 'DW' AND ExitDate IS NOT NULL) AS O6,
                 SUM(FundingStreamAbbrv = 'OY' AND ExitDate IS NOT NULL) AS O7, SUM(FundingStreamAbbrv = 'YY' AND ExitDate IS NOT NULL) AS O8
          FROM WIATableOParticipant GROUP BY 1, 2) a
    LEFT JOIN tmpTOM m ON m.UserID = a.UserID AND m.LocalAreaName = a.LocalAreaName
    GROUP BY a.UserID, a.LocalAreaName
    ON DUPLICATE KEY UPDATE O1 = VALUES(O1), O2 = VALUES(O2), O3 = VALUES(O3), O4 = VALUES(O4), O5 = VALUES(O5),
        O6 = VALUES(O6), O7 = VALUES(O7), O8 = VALUES(O8), O14 = VALUES(O14), O16 = VALUES(O16), O18 = VALUES(O18),
        O20 = VALUES(O20), O22 = VALUES(O22), O24 = VALUES(O24), O26 = VALUES(O26), O28 = VALUES(O28), O30 = VALUES(O30),
        O34 = VALUES(O34), O36 = VALUES(O36), O38 = VALUES(O38), O40 = VALUES(O40), O44 = VALUES(O44), O46 = VALUES(O46),
        O48 = VALUES(O48);
    UPDATE TableO SET ETAAssignedNumber = LPAD(LocalAreaID, 5, '0') WHERE ETAAssignedNumber IS NULL;
    DROP TEMPORARY TABLE tmpTOM;
END //

-- frmImport.validateRV / addRVData: a WIA counts file (layout 602 or 603).
CREATE PROCEDURE spWIARVRunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, IN pnFileRecordLayoutTypeID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL WIALXSystem.spRVCheck(DATABASE(), 'vwWIATmpRVCounts', pnUserID, pnFileRecordLayoutTypeID, pbContinue);
END //

CREATE PROCEDURE spWIARVAddData(IN pnUserID INT, IN pnFileRecordLayoutTypeID INT)
BEGIN
    DELETE FROM WIARVCounts WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
    INSERT INTO WIARVCounts (UserID, FileRecordLayoutTypeID, ItemCode, ReportedValue)
    SELECT UserID, FileRecordLayoutTypeID, TRIM(ItemCode), WIALXSystem.fnImportNumber(ReportedValue)
    FROM vwWIATmpRVCounts WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
    UPDATE vwWIATmpRVCounts SET IsAdded = 1 WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
END //

DELIMITER ;
