-- Import (issue 6), LX part: the LX temp tables (LXTempData) that spBCPFile fills, the LX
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

-- The saved LX reporting options the calculations read (written by issue 7's
-- spUpdateLXReportingOptions). NULL dates/empty filters: no restriction.
CREATE TABLE IF NOT EXISTS LXReportingOptions (
    UserID        INT PRIMARY KEY,
    LXGroupID     INT NULL,
    ProgramYearID INT NULL,
    QuarterID     INT NULL,
    StateID       INT NULL,
    ABEStDt DATE NULL, ABEEndDt DATE NULL,       -- participants (and 9002E employer services)
    ABStDt DATE NULL, ABEndDt DATE NULL,         -- exiters
    CDEERStDt DATE NULL, CDEEREndDt DATE NULL,   -- entered employment
    CDRetStDt DATE NULL, CDRetEndDt DATE NULL,   -- retention, average earnings
    CaseManager VARCHAR(100) NULL, WIBName VARCHAR(100) NULL, OfficeName VARCHAR(100) NULL,
    UserField1 VARCHAR(100) NULL, UserField2 VARCHAR(100) NULL
);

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
