-- Import, LX part: the LX temp tables (LXTempData) that spBCPFile fills, the LX
-- participant, 9002E employer, counts, import error, reporting option, performance outcome
-- group and metric tables (LXData), and the import procedures frmImport calls: spBCPFile,
-- spRecreateLXTmpTableView, spLXRunErrorCheck, spLXRunWarningCheck, spLXAddData,
-- spLXExecPerformanceOutcomeGroupCalc, spLXExecMetricCalc, the spLX9002E... versions,
-- spLXRVRunErrorCheck / spLXRVAddData for counts files, and spLX9002EGetSourceTableData
-- (frmLX9002SourceTable). data/SCHEMA.md describes the tables.
-- Tables that other issues add columns to are created only if missing, so their ALTERs stay.

USE LXTempData;

DROP TABLE IF EXISTS LXTmpParticipant;
CREATE TABLE LXTmpParticipant (
    UserID INT NOT NULL, FileRecordLayoutTypeID INT NOT NULL, ObsNumber INT NOT NULL,
    IndividualIdentifier VARCHAR(100), DateOfBirth VARCHAR(100),
    WIBName VARCHAR(100), OfficeName VARCHAR(100), CaseManager VARCHAR(100),
    UserField1 VARCHAR(100), UserField2 VARCHAR(100),
    ParticipationDate VARCHAR(100), ExitDate VARCHAR(100), EmployedAtParticipation VARCHAR(100),
    Veteran VARCHAR(100), DisabledVeteran VARCHAR(100), StaffAssistedService VARCHAR(100),
    ReferredToEmployment VARCHAR(100), DVOPService VARCHAR(100), LVERService VARCHAR(100),
    WagesQ1 VARCHAR(100), WagesQ2 VARCHAR(100), WagesQ3 VARCHAR(100),
    IsAdded INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ObsNumber)
);

DROP TABLE IF EXISTS LXTmp9002E;
CREATE TABLE LXTmp9002E (
    UserID INT NOT NULL, FileRecordLayoutTypeID INT NOT NULL, ObsNumber INT NOT NULL,
    EmployerID VARCHAR(100), EmployerName VARCHAR(100),
    WIBName VARCHAR(100), OfficeName VARCHAR(100), CaseManager VARCHAR(100),
    UserField1 VARCHAR(100), UserField2 VARCHAR(100),
    ServiceDate VARCHAR(100), StaffAssistedService VARCHAR(100),
    JobOpenings VARCHAR(100), OpeningsFilled VARCHAR(100),
    IsAdded INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ObsNumber)
);

DROP TABLE IF EXISTS LXTmpRVCounts;
CREATE TABLE LXTmpRVCounts (
    UserID INT NOT NULL, FileRecordLayoutTypeID INT NOT NULL, ObsNumber INT NOT NULL,
    ItemCode VARCHAR(100), ReportedValue VARCHAR(100),
    IsAdded INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ObsNumber)
);

DROP PROCEDURE IF EXISTS spBCPFile;
DROP PROCEDURE IF EXISTS spLX9002EGetSourceTableData;
DELIMITER //
-- frmImport.loadToDB: as WIATempData.spBCPFile.
CREATE PROCEDURE spBCPFile(IN cFilePath VARCHAR(1000), IN cApplAbbrv VARCHAR(10), IN nUserID INT,
                           IN nFileRecordLayoutTypeID INT, IN cFormatFilePath VARCHAR(1000),
                           OUT cErrorMessage VARCHAR(1000))
BEGIN
    DECLARE nError INT;
    CALL WIALXSystem.spBCPLoad(DATABASE(), cFilePath, cApplAbbrv, nUserID, nFileRecordLayoutTypeID,
                               cFormatFilePath, cErrorMessage, nError);
    SELECT nError AS ErrorValue;
END //

-- frmLX9002SourceTable: the user's 9002E rows as last loaded.
CREATE PROCEDURE spLX9002EGetSourceTableData(IN cApplicationAbbrv VARCHAR(10), IN nUserID INT)
BEGIN
    SELECT ObsNumber, EmployerID, EmployerName, WIBName, OfficeName, CaseManager, UserField1,
           UserField2, ServiceDate, StaffAssistedService, JobOpenings, OpeningsFilled
    FROM LXTmp9002E WHERE UserID = nUserID ORDER BY ObsNumber;
END //
DELIMITER ;

USE LXData;

-- One row per job seeker of the user's last LX extract.
CREATE TABLE IF NOT EXISTS LXParticipant (
    ParticipantID           INT AUTO_INCREMENT PRIMARY KEY,
    UserID                  INT NOT NULL,
    ObsNumber               INT NOT NULL,
    IndividualIdentifier    VARCHAR(20) NOT NULL,     -- SSN, 9 digits
    DateOfBirth             DATE NULL,
    WIBName                 VARCHAR(100) NULL,
    OfficeName              VARCHAR(100) NULL,
    CaseManager             VARCHAR(100) NULL,
    UserField1              VARCHAR(100) NULL,
    UserField2              VARCHAR(100) NULL,
    ParticipationDate       DATE NOT NULL,
    ExitDate                DATE NULL,
    EmployedAtParticipation TINYINT NOT NULL DEFAULT 0,
    Veteran                 TINYINT NOT NULL DEFAULT 0,
    DisabledVeteran         TINYINT NOT NULL DEFAULT 0,
    StaffAssistedService    TINYINT NOT NULL DEFAULT 0,
    ReferredToEmployment    TINYINT NOT NULL DEFAULT 0,
    DVOPService             TINYINT NOT NULL DEFAULT 0,   -- served by a DVOP specialist (VETS 200A)
    LVERService             TINYINT NOT NULL DEFAULT 0,   -- served by an LVER (VETS 200B)
    WagesQ1                 DECIMAL(12,2) NOT NULL DEFAULT 0,
    WagesQ2                 DECIMAL(12,2) NOT NULL DEFAULT 0,
    WagesQ3                 DECIMAL(12,2) NOT NULL DEFAULT 0,
    INDEX (UserID)
);

-- One row per employer service record of the user's last 9002E extract.
CREATE TABLE IF NOT EXISTS LX9002EEmployer (
    EmployerRecordID     INT AUTO_INCREMENT PRIMARY KEY,
    UserID               INT NOT NULL,
    ObsNumber            INT NOT NULL,
    EmployerID           VARCHAR(20) NOT NULL,
    EmployerName         VARCHAR(100) NULL,
    WIBName              VARCHAR(100) NULL,
    OfficeName           VARCHAR(100) NULL,
    CaseManager          VARCHAR(100) NULL,
    UserField1           VARCHAR(100) NULL,
    UserField2           VARCHAR(100) NULL,
    ServiceDate          DATE NOT NULL,
    StaffAssistedService TINYINT NOT NULL DEFAULT 0,
    JobOpenings          INT NOT NULL DEFAULT 0,
    OpeningsFilled       INT NOT NULL DEFAULT 0,
    INDEX (UserID)
);

CREATE TABLE IF NOT EXISTS ImportErrors (
    ImportErrorID          INT AUTO_INCREMENT PRIMARY KEY,
    UserID                 INT NOT NULL,
    FileRecordLayoutTypeID INT NOT NULL,
    ObsNumber              INT NOT NULL,
    RecordIdentifier       VARCHAR(100) NULL,   -- IndividualIdentifier / EmployerID / ItemCode
    ColumnName             VARCHAR(64) NOT NULL,
    ColumnValue            VARCHAR(100) NULL,
    ErrorType              VARCHAR(10) NOT NULL,
    ErrorMessage           VARCHAR(255) NOT NULL,
    ImportDate             DATETIME NOT NULL,
    INDEX (UserID, FileRecordLayoutTypeID)
);

-- Reported counts by layout (613-616 9002A-D, 617-619 VETS 200A-C, 620 9002E).
CREATE TABLE IF NOT EXISTS LXRVCounts (
    UserID                 INT NOT NULL,
    FileRecordLayoutTypeID INT NOT NULL,
    ItemCode               VARCHAR(20) NOT NULL,
    ReportedValue          DECIMAL(14,2) NOT NULL,
    PRIMARY KEY (UserID, FileRecordLayoutTypeID, ItemCode)
);

-- The calculations read each user's saved reporting options from ReportingOptions
-- (filters) and ReportingOptionRanges (cohort date ranges), loaded by 14_options.sql.

DROP TABLE IF EXISTS LXPerfGroupDef;
CREATE TABLE LXPerfGroupDef (
    GroupID      VARCHAR(20) PRIMARY KEY,
    MeasureAbbrv VARCHAR(10) NOT NULL,
    MeasureName  VARCHAR(100) NOT NULL,
    GroupDesc    VARCHAR(255) NOT NULL,
    InNumerator  TINYINT NOT NULL,
    SortOrder    INT NOT NULL
);
INSERT INTO LXPerfGroupDef VALUES
    ('LX-EER-1', 'EER', 'Entered Employment Rate', 'Exited in the entered employment cohort, not employed at participation, employed in the 1st quarter after exit', 1, 1),
    ('LX-EER-2', 'EER', 'Entered Employment Rate', 'Exited in the entered employment cohort, not employed at participation, not employed in the 1st quarter after exit', 0, 2),
    ('LX-ERR-1', 'ERR', 'Employment Retention Rate', 'Exited in the retention cohort, employed in the 1st quarter after exit and in the 2nd and 3rd', 1, 3),
    ('LX-ERR-2', 'ERR', 'Employment Retention Rate', 'Exited in the retention cohort, employed in the 1st quarter after exit, not in the 2nd or 3rd', 0, 4),
    ('LX-AE-1',  'AE',  'Average Earnings', 'Exited in the retention cohort, employed in the 1st, 2nd and 3rd quarters after exit', 1, 5);

CREATE TABLE IF NOT EXISTS LXPerfGroup (
    UserID        INT NOT NULL,
    ParticipantID INT NOT NULL,   -- LXParticipant.ParticipantID
    GroupID       VARCHAR(20) NOT NULL,
    PRIMARY KEY (ParticipantID, GroupID),
    INDEX (UserID, GroupID)
);

-- The metrics: CategoryAbbrv 'All' or 'Vet' (veterans) for EER, ERR, AE (spLXExecMetricCalc);
-- 'Employer' for EMPSRV, EMPSTAFF, FILL (spLX9002EExecMetricCalc). Result as in WIAMetric;
-- EMPSRV's Result is the count of employers served.
CREATE TABLE IF NOT EXISTS LXMetric (
    UserID        INT NOT NULL,
    CategoryAbbrv VARCHAR(10) NOT NULL,
    MeasureAbbrv  VARCHAR(10) NOT NULL,
    MeasureName   VARCHAR(100) NOT NULL,
    Numerator     DECIMAL(14,2) NOT NULL,
    Denominator   INT NOT NULL,
    Result        DECIMAL(14,2) NULL,
    PRIMARY KEY (UserID, CategoryAbbrv, MeasureAbbrv)
);

CREATE OR REPLACE VIEW vwLXTmpParticipant AS SELECT * FROM LXTempData.LXTmpParticipant;
CREATE OR REPLACE VIEW vwLXTmp9002E AS SELECT * FROM LXTempData.LXTmp9002E;
CREATE OR REPLACE VIEW vwLXTmpRVCounts AS SELECT * FROM LXTempData.LXTmpRVCounts;

DROP PROCEDURE IF EXISTS spRecreateLXTmpTableView;
DROP PROCEDURE IF EXISTS spLXRunErrorCheck;
DROP PROCEDURE IF EXISTS spLXRunWarningCheck;
DROP PROCEDURE IF EXISTS spLX9002ERunErrorCheck;
DROP PROCEDURE IF EXISTS spLXAddData;
DROP PROCEDURE IF EXISTS spLX9002EAddData;
DROP PROCEDURE IF EXISTS spLXExecPerformanceOutcomeGroupCalc;
DROP PROCEDURE IF EXISTS spLXExecMetricCalc;
DROP PROCEDURE IF EXISTS spLX9002EExecMetricCalc;
DROP PROCEDURE IF EXISTS spLXRVRunErrorCheck;
DROP PROCEDURE IF EXISTS spLXRVAddData;

DELIMITER //

-- frmImport.addDataToAppDB: points this database's vwLXTmp... views at its temp database.
CREATE PROCEDURE spRecreateLXTmpTableView(IN AppAbbrv VARCHAR(10), IN UserID VARCHAR(20), IN ImportFileType VARCHAR(20))
BEGIN
    DECLARE vTemp VARCHAR(100);
    DECLARE vName VARCHAR(64);
    DECLARE i INT DEFAULT 1;
    SELECT TempDBName INTO vTemp FROM WIALXSystem.DBNames WHERE DBName = DATABASE() LIMIT 1;
    SET vTemp = IFNULL(vTemp, 'LXTempData');
    WHILE i <= 3 DO
        SET vName = ELT(i, 'LXTmpParticipant', 'LXTmp9002E', 'LXTmpRVCounts');
        SET @sql = CONCAT('CREATE OR REPLACE VIEW `', DATABASE(), '`.vw', vName, ' AS SELECT * FROM `', vTemp, '`.', vName);
        PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
        SET i = i + 1;
    END WHILE;
END //

-- frmImport.validateFile (LX extract, layout 611): as spWIACheckRows' errors (identifier,
-- dates, exit before participation, flags, wages, an individual twice).
CREATE PROCEDURE spLXRunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    DECLARE db VARCHAR(64) DEFAULT DATABASE();
    DELETE FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 611;
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'IndividualIdentifier',
        "{c} NOT REGEXP '^[0-9]{9}$'", 'Error', 'Individual identifier (SSN) must be 9 digits');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'DateOfBirth,ParticipationDate',
        'WIALXSystem.fnImportDate({c}) IS NULL', 'Error', 'Date missing or not a date (yyyy-mm-dd or mm/dd/yyyy)');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'ExitDate',
        "TRIM({c}) <> '' AND WIALXSystem.fnImportDate({c}) IS NULL", 'Error', 'Exit date is not a date (yyyy-mm-dd or mm/dd/yyyy)');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'ExitDate',
        'WIALXSystem.fnImportDate({c}) < WIALXSystem.fnImportDate(ParticipationDate)', 'Error', 'Exit date before the participation date');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier',
        'EmployedAtParticipation,Veteran,DisabledVeteran,StaffAssistedService,ReferredToEmployment,DVOPService,LVERService',
        "TRIM({c}) NOT IN ('', '0', '1')", 'Error', 'Must be 0 or 1');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'WagesQ1,WagesQ2,WagesQ3',
        'IFNULL(WIALXSystem.fnImportNumber({c}), -1) < 0', 'Error', 'Wages must be an amount of 0 or more');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'IndividualIdentifier',
        CONCAT('{c} IN (SELECT IndividualIdentifier FROM `', db, '`.vwLXTmpParticipant WHERE UserID = ', pnUserID,
               ' AND FileRecordLayoutTypeID = 611 GROUP BY 1 HAVING COUNT(*) > 1)'), 'Error', 'The individual appears more than once');
    SET pbContinue = NOT EXISTS (SELECT 1 FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 611 AND ErrorType = 'Error');
END //

-- Warnings: WIB or office missing, a disabled veteran not marked veteran, wages without an
-- exit; pbContinue is 0 when more than half the rows have one.
CREATE PROCEDURE spLXRunWarningCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    DECLARE db VARCHAR(64) DEFAULT DATABASE();
    DELETE FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 611 AND ErrorType = 'Warning';
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'WIBName,OfficeName',
        "TRIM({c}) = ''", 'Warning', 'Missing: the row counts under no WIB/office');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'DisabledVeteran',
        "TRIM({c}) = '1' AND TRIM(Veteran) <> '1'", 'Warning', 'Disabled veteran not marked as veteran');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmpParticipant', pnUserID, 611, 'IndividualIdentifier', 'ExitDate',
        "TRIM({c}) = '' AND WIALXSystem.fnImportNumber(WagesQ1) + WIALXSystem.fnImportNumber(WagesQ2) + WIALXSystem.fnImportNumber(WagesQ3) > 0",
        'Warning', 'Wages after exit reported without an exit date');
    SET pbContinue = (SELECT COUNT(DISTINCT ObsNumber) FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 611 AND ErrorType = 'Warning') * 2
                  <= (SELECT COUNT(*) FROM vwLXTmpParticipant WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 611);
END //

-- frmImport.validateFile (LX file type "9002 E", layout 612): employer id, service date,
-- staff-assisted flag, openings and filled as whole numbers, no more filled than open.
CREATE PROCEDURE spLX9002ERunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, OUT pbContinue BOOLEAN)
BEGIN
    DECLARE db VARCHAR(64) DEFAULT DATABASE();
    DELETE FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 612;
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmp9002E', pnUserID, 612, 'EmployerID', 'EmployerID',
        "TRIM({c}) = ''", 'Error', 'Employer id missing');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmp9002E', pnUserID, 612, 'EmployerID', 'ServiceDate',
        'WIALXSystem.fnImportDate({c}) IS NULL', 'Error', 'Date missing or not a date (yyyy-mm-dd or mm/dd/yyyy)');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmp9002E', pnUserID, 612, 'EmployerID', 'StaffAssistedService',
        "TRIM({c}) NOT IN ('', '0', '1')", 'Error', 'Must be 0 or 1');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmp9002E', pnUserID, 612, 'EmployerID', 'JobOpenings,OpeningsFilled',
        "TRIM({c}) NOT REGEXP '^[0-9]*$'", 'Error', 'Must be a whole number of 0 or more');
    CALL WIALXSystem.spImportCheck(db, 'vwLXTmp9002E', pnUserID, 612, 'EmployerID', 'OpeningsFilled',
        'WIALXSystem.fnImportNumber({c}) > WIALXSystem.fnImportNumber(JobOpenings)', 'Error', 'More openings filled than job openings');
    SET pbContinue = NOT EXISTS (SELECT 1 FROM ImportErrors WHERE UserID = pnUserID AND FileRecordLayoutTypeID = 612 AND ErrorType = 'Error');
END //

-- frmImport.addDataToAppDB: the checked LX extract becomes the user's LXParticipant rows
-- (users with rows not yet added and no import errors).
CREATE PROCEDURE spLXAddData()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpLXAddUsers;
    CREATE TEMPORARY TABLE tmpLXAddUsers AS
        SELECT DISTINCT UserID FROM vwLXTmpParticipant t WHERE FileRecordLayoutTypeID = 611 AND IsAdded = 0
          AND NOT EXISTS (SELECT 1 FROM ImportErrors e WHERE e.UserID = t.UserID AND e.FileRecordLayoutTypeID = 611 AND e.ErrorType = 'Error');
    DELETE FROM LXParticipant WHERE UserID IN (SELECT UserID FROM tmpLXAddUsers);
    INSERT INTO LXParticipant (UserID, ObsNumber, IndividualIdentifier, DateOfBirth, WIBName, OfficeName, CaseManager, UserField1,
        UserField2, ParticipationDate, ExitDate, EmployedAtParticipation, Veteran, DisabledVeteran, StaffAssistedService,
        ReferredToEmployment, DVOPService, LVERService, WagesQ1, WagesQ2, WagesQ3)
    SELECT UserID, ObsNumber, TRIM(IndividualIdentifier), WIALXSystem.fnImportDate(DateOfBirth), WIBName, OfficeName, CaseManager,
        UserField1, UserField2, WIALXSystem.fnImportDate(ParticipationDate), WIALXSystem.fnImportDate(ExitDate),
        TRIM(EmployedAtParticipation) = '1', TRIM(Veteran) = '1', TRIM(DisabledVeteran) = '1', TRIM(StaffAssistedService) = '1',
        TRIM(ReferredToEmployment) = '1', TRIM(DVOPService) = '1', TRIM(LVERService) = '1',
        WIALXSystem.fnImportNumber(WagesQ1), WIALXSystem.fnImportNumber(WagesQ2), WIALXSystem.fnImportNumber(WagesQ3)
    FROM vwLXTmpParticipant
    WHERE FileRecordLayoutTypeID = 611 AND IsAdded = 0 AND UserID IN (SELECT UserID FROM tmpLXAddUsers) ORDER BY UserID, ObsNumber;
    UPDATE vwLXTmpParticipant SET IsAdded = 1 WHERE FileRecordLayoutTypeID = 611 AND UserID IN (SELECT UserID FROM tmpLXAddUsers);
    DROP TEMPORARY TABLE tmpLXAddUsers;
END //

CREATE PROCEDURE spLX9002EAddData()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpLXAddUsers;
    CREATE TEMPORARY TABLE tmpLXAddUsers AS
        SELECT DISTINCT UserID FROM vwLXTmp9002E t WHERE IsAdded = 0
          AND NOT EXISTS (SELECT 1 FROM ImportErrors e WHERE e.UserID = t.UserID AND e.FileRecordLayoutTypeID = 612 AND e.ErrorType = 'Error');
    DELETE FROM LX9002EEmployer WHERE UserID IN (SELECT UserID FROM tmpLXAddUsers);
    INSERT INTO LX9002EEmployer (UserID, ObsNumber, EmployerID, EmployerName, WIBName, OfficeName, CaseManager, UserField1,
        UserField2, ServiceDate, StaffAssistedService, JobOpenings, OpeningsFilled)
    SELECT UserID, ObsNumber, TRIM(EmployerID), EmployerName, WIBName, OfficeName, CaseManager, UserField1, UserField2,
        WIALXSystem.fnImportDate(ServiceDate), TRIM(StaffAssistedService) = '1',
        WIALXSystem.fnImportNumber(JobOpenings), WIALXSystem.fnImportNumber(OpeningsFilled)
    FROM vwLXTmp9002E WHERE IsAdded = 0 AND UserID IN (SELECT UserID FROM tmpLXAddUsers) ORDER BY UserID, ObsNumber;
    UPDATE vwLXTmp9002E SET IsAdded = 1 WHERE UserID IN (SELECT UserID FROM tmpLXAddUsers);
    DROP TEMPORARY TABLE tmpLXAddUsers;
END //

-- frmImport.execPerformanceCalcs, frmLXRepOptions' Re-Calculate: every user's performance
-- outcome groups (LXPerfGroupDef) from the participants and the saved reporting options (the
-- filters; exit dates in ENTEREMPLOY for EER, in RETEARNINGS for ERR and AE).
CREATE PROCEDURE spLXExecPerformanceOutcomeGroupCalc()
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpLXP;
    CREATE TEMPORARY TABLE tmpLXP AS
        SELECT p.*,
               IFNULL(p.ExitDate BETWEEN IFNULL(re.ProgramStartDate, '1000-01-01') AND IFNULL(re.ProgramEndDate, '9999-12-31'), 0) AS InEER,
               IFNULL(p.ExitDate BETWEEN IFNULL(rr.ProgramStartDate, '1000-01-01') AND IFNULL(rr.ProgramEndDate, '9999-12-31'), 0) AS InRet
        FROM LXParticipant p
        LEFT JOIN ReportingOptions o ON o.UserID = p.UserID
        LEFT JOIN ReportingOptionRanges re ON re.UserID = p.UserID AND re.CohortAbbrv = 'ENTEREMPLOY'
        LEFT JOIN ReportingOptionRanges rr ON rr.UserID = p.UserID AND rr.CohortAbbrv = 'RETEARNINGS'
        WHERE (IFNULL(o.WIBName, '') = '' OR p.WIBName = o.WIBName)
          AND (IFNULL(o.OfficeName, '') = '' OR p.OfficeName = o.OfficeName)
          AND (IFNULL(o.CaseManager, '') = '' OR p.CaseManager = o.CaseManager)
          AND (IFNULL(o.UserField1, '') = '' OR p.UserField1 = o.UserField1)
          AND (IFNULL(o.UserField2, '') = '' OR p.UserField2 = o.UserField2);
    DELETE FROM LXPerfGroup;
    INSERT INTO LXPerfGroup (UserID, ParticipantID, GroupID)
        SELECT UserID, ParticipantID, CONCAT('LX-EER-', IF(WagesQ1 > 0, 1, 2)) FROM tmpLXP WHERE InEER AND EmployedAtParticipation = 0;
    INSERT INTO LXPerfGroup (UserID, ParticipantID, GroupID)
        SELECT UserID, ParticipantID, CONCAT('LX-ERR-', IF(WagesQ2 > 0 AND WagesQ3 > 0, 1, 2)) FROM tmpLXP WHERE InRet AND WagesQ1 > 0;
    INSERT INTO LXPerfGroup (UserID, ParticipantID, GroupID)
        SELECT UserID, ParticipantID, 'LX-AE-1' FROM tmpLXP WHERE InRet AND WagesQ1 > 0 AND WagesQ2 > 0 AND WagesQ3 > 0;
    DROP TEMPORARY TABLE tmpLXP;
END //

-- frmImport.execMetricCalcs: every user's metrics, for all job seekers and for veterans.
CREATE PROCEDURE spLXExecMetricCalc()
BEGIN
    DELETE FROM LXMetric WHERE CategoryAbbrv IN ('All', 'Vet');
    INSERT INTO LXMetric (UserID, CategoryAbbrv, MeasureAbbrv, MeasureName, Numerator, Denominator, Result)
    SELECT g.UserID, c.Cat, d.MeasureAbbrv, d.MeasureName,
           SUM(IF(d.InNumerator = 1, IF(d.MeasureAbbrv = 'AE', p.WagesQ2 + p.WagesQ3, 1), 0)), COUNT(*),
           ROUND(IF(d.MeasureAbbrv = 'AE', 1, 100) * SUM(IF(d.InNumerator = 1, IF(d.MeasureAbbrv = 'AE', p.WagesQ2 + p.WagesQ3, 1), 0)) / COUNT(*), 2)
    FROM LXPerfGroup g
    JOIN LXPerfGroupDef d ON d.GroupID = g.GroupID
    JOIN LXParticipant p ON p.ParticipantID = g.ParticipantID
    JOIN (SELECT 'All' AS Cat UNION ALL SELECT 'Vet') c ON c.Cat = 'All' OR p.Veteran = 1
    GROUP BY g.UserID, c.Cat, d.MeasureAbbrv, d.MeasureName;
END //

-- frmImport.execMetricCalcs (file type "9002 E"): employers served, the share given
-- staff-assisted services and the share of job openings filled, over the service dates in
-- the saved PARTIC range and the saved filters.
CREATE PROCEDURE spLX9002EExecMetricCalc()
BEGIN
    DELETE FROM LXMetric WHERE CategoryAbbrv = 'Employer';
    INSERT INTO LXMetric (UserID, CategoryAbbrv, MeasureAbbrv, MeasureName, Numerator, Denominator, Result)
    SELECT UserID, 'Employer', m.Abbrv, m.Name, IF(m.Abbrv = 'EMPSRV', Served, IF(m.Abbrv = 'EMPSTAFF', Staff, Filled)),
           IF(m.Abbrv = 'FILL', Openings, Served),
           IF(m.Abbrv = 'EMPSRV', Served, ROUND(100 * IF(m.Abbrv = 'EMPSTAFF', Staff, Filled) / NULLIF(IF(m.Abbrv = 'FILL', Openings, Served), 0), 2))
    FROM (SELECT e.UserID, COUNT(DISTINCT e.EmployerID) AS Served, COUNT(DISTINCT IF(e.StaffAssistedService = 1, e.EmployerID, NULL)) AS Staff,
                 SUM(e.JobOpenings) AS Openings, SUM(e.OpeningsFilled) AS Filled
          FROM LX9002EEmployer e
          LEFT JOIN ReportingOptions o ON o.UserID = e.UserID
          LEFT JOIN ReportingOptionRanges rp ON rp.UserID = e.UserID AND rp.CohortAbbrv = 'PARTIC'
          WHERE e.ServiceDate BETWEEN IFNULL(rp.ProgramStartDate, '1000-01-01') AND IFNULL(rp.ProgramEndDate, '9999-12-31')
            AND (IFNULL(o.WIBName, '') = '' OR e.WIBName = o.WIBName)
            AND (IFNULL(o.OfficeName, '') = '' OR e.OfficeName = o.OfficeName)
            AND (IFNULL(o.CaseManager, '') = '' OR e.CaseManager = o.CaseManager)
            AND (IFNULL(o.UserField1, '') = '' OR e.UserField1 = o.UserField1)
            AND (IFNULL(o.UserField2, '') = '' OR e.UserField2 = o.UserField2)
          GROUP BY e.UserID) s
    JOIN (SELECT 'EMPSRV' AS Abbrv, 'Employers Served' AS Name UNION ALL
          SELECT 'EMPSTAFF', 'Employers Receiving Staff-Assisted Services' UNION ALL
          SELECT 'FILL', 'Job Openings Filled') m;
END //

-- frmImport.validateRV / addRVData: an LX counts file (layouts 613-620).
CREATE PROCEDURE spLXRVRunErrorCheck(IN pnUserID INT, IN pnApplicationID INT, IN pnFileRecordLayoutTypeID INT, OUT pbContinue BOOLEAN)
BEGIN
    CALL WIALXSystem.spRVCheck(DATABASE(), 'vwLXTmpRVCounts', pnUserID, pnFileRecordLayoutTypeID, pbContinue);
END //

CREATE PROCEDURE spLXRVAddData(IN pnUserID INT, IN pnFileRecordLayoutTypeID INT)
BEGIN
    DELETE FROM LXRVCounts WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
    INSERT INTO LXRVCounts (UserID, FileRecordLayoutTypeID, ItemCode, ReportedValue)
    SELECT UserID, FileRecordLayoutTypeID, TRIM(ItemCode), WIALXSystem.fnImportNumber(ReportedValue)
    FROM vwLXTmpRVCounts WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
    UPDATE vwLXTmpRVCounts SET IsAdded = 1 WHERE UserID = pnUserID AND FileRecordLayoutTypeID = pnFileRecordLayoutTypeID;
END //

DELIMITER ;
