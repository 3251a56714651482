-- Import (issue 6), WIA part: the WIA temp tables (WIATempData) that spBCPFile fills, the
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

-- The saved reporting options the calculations read (one row per user; written by issue 7's
-- spUpdateReportingOptions, which may add columns). NULL dates/empty filters: no restriction.
CREATE TABLE IF NOT EXISTS WIAReportingOptions (
    UserID        INT PRIMARY KEY,
    RangeTypeID   INT NULL,
    ProgramYearID INT NULL,
    QuarterID     INT NULL,
    StateID       INT NULL,
    PartStDt DATE NULL, PartEndDt DATE NULL,         -- participants served
    YouthStDt DATE NULL, YouthEndDt DATE NULL,       -- youth literacy/numeracy, diploma rate
    EmployStDt DATE NULL, EmployEndDt DATE NULL,     -- entered employment, credential, placement
    EarningStDt DATE NULL, EarningEndDt DATE NULL,   -- retention, average earnings
    CaseManager VARCHAR(100) NULL, WIBName VARCHAR(100) NULL, OfficeName VARCHAR(100) NULL,
    UserField1 VARCHAR(100) NULL, UserField2 VARCHAR(100) NULL
);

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
