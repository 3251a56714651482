-- DEV (data element validation): the DEV sample tables and procedures of the WIA and LX user
-- databases (sample draws, the worksheets' rows, validation answers, exception flags, comments,
-- counts, the WIA worksheet export, sub-sample export and import), and the metadata (tree nodes
-- 900-919, menu items 920-949) that reach them.
--
-- Tables (same layout in WIAData and LXData; kept on reload of this file):
--   DEVElement (colID, ColumnName, SequenceNumber, IsCorrectable, IsHeader): the participant
--     columns a worksheet shows, in order. IsHeader 1: shown at the worksheet's head, not passed
--     or failed (the names clsXMLToDT keeps the indicators of out of the XML).
--   DEVSample (ParticipantID, UserID, FundingStreamAbbrv ('' for LX), PSUType, PSUName,
--     IsValidated, Comment, WrongSSN, UnableToLocate, InvalidRecord, MissingRecord, ValidatedBy,
--     ValidatedAt): the user's drawn sample, one row per participant.
--   DEVRow (ParticipantID, colID, ReportedValue, DEVIndicator): each sampled participant's
--     elements as reported when the sample was drawn (a re-import changes ParticipantIDs, so the
--     values are kept here) and the answer: 1 pass, 0 fail, -1 not yet answered.
-- A record is validated once every non-header element is answered or an exception is flagged.

-- WIAData ----------------------------------------------------------------------------------------
USE WIAData;

CREATE TABLE IF NOT EXISTS DEVElement (
    colID          INT PRIMARY KEY,
    ColumnName     VARCHAR(64) NOT NULL,             -- a column of WIAParticipant
    SequenceNumber INT NOT NULL,
    IsCorrectable  TINYINT NOT NULL DEFAULT 1,       -- 0: wage records, which come from UI wage files
    IsHeader       TINYINT NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS DEVSample (
    ParticipantID      INT PRIMARY KEY,
    UserID             INT NOT NULL,
    FundingStreamAbbrv VARCHAR(10) NOT NULL DEFAULT '',
    PSUType            VARCHAR(10) NULL,             -- WIB or Office: the primary sampling unit
    PSUName            VARCHAR(100) NULL,
    IsValidated        TINYINT NOT NULL DEFAULT 0,
    Comment            VARCHAR(2000) NOT NULL DEFAULT '',
    WrongSSN           TINYINT NOT NULL DEFAULT 0,
    UnableToLocate     TINYINT NOT NULL DEFAULT 0,
    InvalidRecord      TINYINT NOT NULL DEFAULT 0,
    MissingRecord      TINYINT NOT NULL DEFAULT 0,
    ValidatedBy        INT NULL,
    ValidatedAt        DATETIME NULL,
    KEY (UserID, FundingStreamAbbrv)
);
CREATE TABLE IF NOT EXISTS DEVRow (
    ParticipantID INT NOT NULL,
    colID         INT NOT NULL,
    ReportedValue VARCHAR(255) NULL,
    DEVIndicator  TINYINT NOT NULL DEFAULT -1,
    PRIMARY KEY (ParticipantID, colID)
);

DELETE FROM DEVElement;
INSERT INTO DEVElement (colID, ColumnName, SequenceNumber, IsCorrectable, IsHeader) VALUES
    (1, 'OBSNumber', 1, 1, 1), (2, 'IndividualIdentifier', 2, 1, 1), (3, 'WIBName', 3, 1, 1),
    (4, 'OfficeName', 4, 1, 1), (5, 'CaseManager', 5, 1, 1), (6, 'UserField1', 6, 1, 1),
    (7, 'UserField2', 7, 1, 1),
    (11, 'DateOfBirth', 11, 1, 0), (12, 'ParticipationDate', 12, 1, 0), (13, 'ExitDate', 13, 1, 0),
    (14, 'EmployedAtParticipation', 14, 1, 0), (15, 'HasDiplomaAtParticipation', 15, 1, 0),
    (16, 'BasicSkillsDeficient', 16, 1, 0), (17, 'ReceivedTraining', 17, 1, 0),
    (18, 'CredentialAttained', 18, 1, 0), (19, 'EFLGain', 19, 1, 0),
    (20, 'WagesQ1', 20, 0, 0), (21, 'WagesQ2', 21, 0, 0), (22, 'WagesQ3', 22, 0, 0),
    (23, 'EducationQ1', 23, 1, 0), (24, 'EducationQ3', 24, 1, 0);

DROP PROCEDURE IF EXISTS spDEVAddRows;
DROP PROCEDURE IF EXISTS spWIAGetDEVRowCount;
DROP PROCEDURE IF EXISTS spWIAAddDEVParticipants;
DROP PROCEDURE IF EXISTS spWIAGetDEVParticipants;
DROP PROCEDURE IF EXISTS spWIAGetDEVRows;
DROP PROCEDURE IF EXISTS spWIAGetDEVValidationCounts;
DROP PROCEDURE IF EXISTS spWIASaveDEVIndicator;
DROP PROCEDURE IF EXISTS spWIASaveDEVParticipant;
DROP PROCEDURE IF EXISTS spGetWIAExportSelections;
DROP PROCEDURE IF EXISTS spExportSubSample;
DROP PROCEDURE IF EXISTS spWIAImportVaildateSubSampleXML;
DROP FUNCTION IF EXISTS fnDEVXml;
DROP FUNCTION IF EXISTS fnDEVXmlText;

DELIMITER //

-- Copies every DEVElement column of the user's sampled participants from psTable into DEVRow.
CREATE PROCEDURE spDEVAddRows(IN pnUserID INT, IN psTable VARCHAR(64))
BEGIN
    SELECT GROUP_CONCAT(CONCAT('SELECT s.ParticipantID, ', e.colID, ', CAST(p.', e.ColumnName,
               ' AS CHAR) FROM DEVSample s JOIN ', psTable, ' p ON p.ParticipantID = s.ParticipantID',
               ' WHERE s.UserID = ', pnUserID) SEPARATOR ' UNION ALL ')
      INTO @sqlDEVRows FROM DEVElement e;
    SET @sqlDEVRows = CONCAT('INSERT INTO DEVRow (ParticipantID, colID, ReportedValue) ', @sqlDEVRows);
    PREPARE stmtDEVRows FROM @sqlDEVRows;
    EXECUTE stmtDEVRows;
    DEALLOCATE PREPARE stmtDEVRows;
END //

-- MenuItemProcs.getDEVCount: the DEV sample rows held (RecCount); no user is passed.
CREATE PROCEDURE spWIAGetDEVRowCount()
BEGIN
    SELECT COUNT(*) AS RecCount FROM DEVSample;
END //

-- MenuItemProcs.doWIADEVBasicSample: replaces the user's sample with up to 25 participants per
-- funding stream, taken in turn from each primary sampling unit (the menu text names it: an
-- office when it says OFFICE, else a WIB), at random within each unit.
CREATE PROCEDURE spWIAAddDEVParticipants(IN pnUserID INT, IN pcApplicationAbbrv VARCHAR(10),
    INOUT psPSUType VARCHAR(100), OUT psUserMessage VARCHAR(1500), IN psBreakPoint VARCHAR(100))
BEGIN
    DECLARE vByOffice TINYINT DEFAULT UPPER(IFNULL(psPSUType, '')) LIKE '%OFFICE%';
    SET psPSUType = IF(vByOffice, 'Office', 'WIB');
    IF NOT EXISTS (SELECT 1 FROM WIAParticipant WHERE UserID = pnUserID) THEN
        SET psUserMessage = 'No WIA participants to sample: import a WIA extract first. Any earlier DEV sample is kept.';
    ELSE
        DELETE r FROM DEVRow r JOIN DEVSample s ON s.ParticipantID = r.ParticipantID WHERE s.UserID = pnUserID;
        DELETE FROM DEVSample WHERE UserID = pnUserID;
        CREATE OR REPLACE TEMPORARY TABLE tmpDEVDraw AS
            SELECT ParticipantID, FundingStreamAbbrv, IFNULL(IF(vByOffice, OfficeName, WIBName), '') AS PSUName, RAND() AS r
            FROM WIAParticipant WHERE UserID = pnUserID;
        INSERT INTO DEVSample (ParticipantID, UserID, FundingStreamAbbrv, PSUType, PSUName)
            SELECT ParticipantID, pnUserID, FundingStreamAbbrv, psPSUType, PSUName FROM (
                SELECT d.*, ROW_NUMBER() OVER (PARTITION BY FundingStreamAbbrv ORDER BY d.n, d.r) AS k FROM (
                    SELECT t.*, ROW_NUMBER() OVER (PARTITION BY FundingStreamAbbrv, PSUName ORDER BY t.r) AS n
                    FROM tmpDEVDraw t) d) x
            WHERE k <= 25;
        DROP TEMPORARY TABLE tmpDEVDraw;
        CALL spDEVAddRows(pnUserID, 'WIAParticipant');
        SELECT CONCAT('WIA DEV basic sample drawn by ', psPSUType, ': ',
                      GROUP_CONCAT(CONCAT(q.c, ' ', q.FundingStreamAbbrv) ORDER BY f.FundingStreamID SEPARATOR ', '),
                      ' participants (', SUM(q.c), ' in all) from ', MAX(q.u), ' ', psPSUType, '(s).')
          INTO psUserMessage
          FROM (SELECT FundingStreamAbbrv, COUNT(*) AS c,
                       (SELECT COUNT(DISTINCT PSUName) FROM DEVSample WHERE UserID = pnUserID) AS u
                FROM DEVSample WHERE UserID = pnUserID GROUP BY FundingStreamAbbrv) q
          LEFT JOIN FundingStream f ON f.FundingStreamAbbrv = q.FundingStreamAbbrv;
    END IF;
END //

-- frmWIADEVWorkSheet's participant grid: the user's sample in one funding stream.
CREATE PROCEDURE spWIAGetDEVParticipants(IN psFundingStreamAbbrv VARCHAR(10), IN pnUserID INT)
BEGIN
    SELECT s.ParticipantID,
           MAX(IF(e.ColumnName = 'OBSNumber', r.ReportedValue, NULL)) AS OBSNumber,
           MAX(IF(e.ColumnName = 'WIBName', r.ReportedValue, NULL)) AS WIBName,
           MAX(IF(e.ColumnName = 'OfficeName', r.ReportedValue, NULL)) AS OfficeName,
           MAX(IF(e.ColumnName = 'CaseManager', r.ReportedValue, NULL)) AS CaseManager,
           s.IsValidated
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID
    WHERE s.UserID = pnUserID AND s.FundingStreamAbbrv = psFundingStreamAbbrv
    GROUP BY s.ParticipantID, s.IsValidated
    ORDER BY s.ParticipantID;
END //

-- The worksheet rows (the columns clsXMLToDT reshapes): one participant's, or with
-- pnParticipantID 0 the whole funding stream's sample (frmExportWorksheet, Write XML).
CREATE PROCEDURE spWIAGetDEVRows(IN psFundingStreamAbbrv VARCHAR(10), IN pnParticipantID INT, IN pnUserID INT)
BEGIN
    SELECT s.ParticipantID, e.ColumnName, r.ReportedValue, e.colID, e.IsCorrectable, r.DEVIndicator,
           e.SequenceNumber, s.IsValidated, s.Comment, s.WrongSSN, s.UnableToLocate, s.InvalidRecord,
           s.MissingRecord
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID
    WHERE s.UserID = pnUserID AND s.FundingStreamAbbrv = psFundingStreamAbbrv
      AND (IFNULL(pnParticipantID, 0) = 0 OR s.ParticipantID = pnParticipantID)
    ORDER BY s.ParticipantID, e.SequenceNumber;
END //

-- Refresh Counts: set 0 the sample size and the records validated, set 1 each element's answers.
CREATE PROCEDURE spWIAGetDEVValidationCounts(IN psFundingStreamAbbrv VARCHAR(10), IN pnUserID INT)
BEGIN
    SELECT COUNT(*) AS SampleCount, IFNULL(SUM(IsValidated), 0) AS ValidatedCount
    FROM DEVSample WHERE UserID = pnUserID AND FundingStreamAbbrv = psFundingStreamAbbrv;
    SELECT e.ColumnName AS DataElement, SUM(r.DEVIndicator = 1) AS Passed, SUM(r.DEVIndicator = 0) AS Failed
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
    WHERE s.UserID = pnUserID AND s.FundingStreamAbbrv = psFundingStreamAbbrv
    GROUP BY e.colID, e.ColumnName, e.SequenceNumber
    ORDER BY e.SequenceNumber;
END //

-- Save: one element's answer (1 pass, 0 fail, -1 none).
CREATE PROCEDURE spWIASaveDEVIndicator(IN pnParticipantID INT, IN pncolID INT, IN pnDEVIndicator INT)
BEGIN
    UPDATE DEVRow SET DEVIndicator = pnDEVIndicator
    WHERE ParticipantID = pnParticipantID AND colID = pncolID;
END //

-- Save: the record's comment and exception flags, after its answers; sets IsValidated.
CREATE PROCEDURE spWIASaveDEVParticipant(IN pnParticipantID INT, IN pnUserID INT, IN psComment VARCHAR(2000),
    IN pbWrongSSN TINYINT, IN pbUnableToLocate TINYINT, IN pbInvalidRecord TINYINT, IN pbMissingRecord TINYINT)
BEGIN
    UPDATE DEVSample s
    SET s.Comment = IFNULL(psComment, ''), s.WrongSSN = IFNULL(pbWrongSSN, 0),
        s.UnableToLocate = IFNULL(pbUnableToLocate, 0), s.InvalidRecord = IFNULL(pbInvalidRecord, 0),
        s.MissingRecord = IFNULL(pbMissingRecord, 0), s.ValidatedBy = pnUserID, s.ValidatedAt = NOW(),
        s.IsValidated = (s.WrongSSN + s.UnableToLocate + s.InvalidRecord + s.MissingRecord > 0
            OR NOT EXISTS (SELECT 1 FROM DEVRow r JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
                           WHERE r.ParticipantID = s.ParticipantID AND r.DEVIndicator = -1))
    WHERE s.ParticipantID = pnParticipantID;
END //

-- frmExportSubSample: without a funding stream the funding streams (CodeID, CodeName); with one,
-- the WIBs (set 0) and offices (set 1) of that stream's DEV sample.
CREATE PROCEDURE spGetWIAExportSelections(IN pnFundingStreamID INT)
BEGIN
    IF pnFundingStreamID IS NULL THEN
        SELECT FundingStreamID AS CodeID, FundingStreamName AS CodeName FROM FundingStream ORDER BY FundingStreamID;
    ELSE
        SELECT DISTINCT r.ReportedValue AS WIBName
        FROM DEVSample s
        JOIN FundingStream f ON f.FundingStreamAbbrv = s.FundingStreamAbbrv AND f.FundingStreamID = pnFundingStreamID
        JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
        JOIN DEVElement e ON e.colID = r.colID AND e.ColumnName = 'WIBName'
        WHERE r.ReportedValue <> '' ORDER BY 1;
        SELECT DISTINCT r.ReportedValue AS OfficeName
        FROM DEVSample s
        JOIN FundingStream f ON f.FundingStreamAbbrv = s.FundingStreamAbbrv AND f.FundingStreamID = pnFundingStreamID
        JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
        JOIN DEVElement e ON e.colID = r.colID AND e.ColumnName = 'OfficeName'
        WHERE r.ReportedValue <> '' ORDER BY 1;
    END IF;
END //

CREATE FUNCTION fnDEVXml(s TEXT) RETURNS TEXT DETERMINISTIC
    RETURN REPLACE(REPLACE(REPLACE(REPLACE(IFNULL(s, ''), '&', '&amp;'), '<', '&lt;'), '>', '&gt;'), '"', '&quot;') //

CREATE FUNCTION fnDEVXmlText(s TEXT) RETURNS TEXT DETERMINISTIC
    RETURN REPLACE(REPLACE(REPLACE(REPLACE(s, '&quot;', '"'), '&gt;', '>'), '&lt;', '<'), '&amp;', '&') //

-- frmExportSubSample: the user's DEV sample in the chosen funding stream (0 all), WIB and office
-- ('' all) as XML, in rows whose first column the form writes out one after another; wage
-- elements only with pbExportWages. No matching participant: one empty row.
CREATE PROCEDURE spExportSubSample(IN psWIBName VARCHAR(100), IN psOfficeName VARCHAR(100),
    IN pnFundingStreamID INT, IN pnUserID INT, IN pbExportWages TINYINT)
BEGIN
    CREATE OR REPLACE TEMPORARY TABLE tmpDEVSub AS
        SELECT s.* FROM DEVSample s
        LEFT JOIN FundingStream f ON f.FundingStreamAbbrv = s.FundingStreamAbbrv
        WHERE s.UserID = pnUserID AND (IFNULL(pnFundingStreamID, 0) = 0 OR f.FundingStreamID = pnFundingStreamID)
          AND (IFNULL(psWIBName, '') = '' OR EXISTS (SELECT 1 FROM DEVRow r JOIN DEVElement e ON e.colID = r.colID
               WHERE r.ParticipantID = s.ParticipantID AND e.ColumnName = 'WIBName' AND r.ReportedValue = psWIBName))
          AND (IFNULL(psOfficeName, '') = '' OR EXISTS (SELECT 1 FROM DEVRow r JOIN DEVElement e ON e.colID = r.colID
               WHERE r.ParticipantID = s.ParticipantID AND e.ColumnName = 'OfficeName' AND r.ReportedValue = psOfficeName));
    IF NOT EXISTS (SELECT 1 FROM tmpDEVSub) THEN
        SELECT '' AS SubSampleXML;
    ELSE
        SELECT q.SubSampleXML FROM (
            SELECT -1 AS k, CONCAT('<SubSample UserID="', pnUserID, '">', CHAR(10)) AS SubSampleXML
            UNION ALL
            SELECT t.ParticipantID, CONCAT('<Participant ParticipantID="', t.ParticipantID,
                   '" FundingStreamAbbrv="', fnDEVXml(t.FundingStreamAbbrv), '" PSUType="', fnDEVXml(t.PSUType),
                   '" PSUName="', fnDEVXml(t.PSUName), '" IsValidated="', t.IsValidated,
                   '" WrongSSN="', t.WrongSSN, '" UnableToLocate="', t.UnableToLocate,
                   '" InvalidRecord="', t.InvalidRecord, '" MissingRecord="', t.MissingRecord,
                   '" Comment="', fnDEVXml(t.Comment), '">', CHAR(10),
                   (SELECT GROUP_CONCAT(CONCAT('  <Element colID="', e.colID, '" ColumnName="', e.ColumnName,
                           '" ReportedValue="', fnDEVXml(r.ReportedValue), '" DEVIndicator="', r.DEVIndicator, '"/>', CHAR(10))
                           ORDER BY e.SequenceNumber SEPARATOR '')
                    FROM DEVRow r JOIN DEVElement e ON e.colID = r.colID
                    WHERE r.ParticipantID = t.ParticipantID AND (pbExportWages OR e.ColumnName NOT LIKE 'Wages%')),
                   '</Participant>', CHAR(10))
            FROM tmpDEVSub t
            UNION ALL
            SELECT 2147483647, '</SubSample>') q
        ORDER BY q.k;
    END IF;
    DROP TEMPORARY TABLE tmpDEVSub;
END //

-- frmImportSubSample: reads a file that spExportSubSample wrote, checks it, and stores its
-- participants, answers, comments and flags in the DEV sample (for the file's UserID). A file
-- that fails a check stores nothing and says why in psErrorMessage.
CREATE PROCEDURE spWIAImportVaildateSubSampleXML(IN ptxtXML LONGTEXT, OUT psErrorMessage VARCHAR(100))
proc: BEGIN
    DECLARE vParts, vElems, i, j INT DEFAULT 0;
    DECLARE vUserID VARCHAR(20);
    DECLARE vPart MEDIUMTEXT;
    SET psErrorMessage = '';
    -- ExtractValue gives NULL for text that is not well-formed XML.
    IF IFNULL(ExtractValue(ptxtXML, 'count(/SubSample)'), 0) <> 1 THEN
        SET psErrorMessage = 'Import failed: the file is not a well-formed sub-sample XML file.';
        LEAVE proc;
    END IF;
    SET vParts = ExtractValue(ptxtXML, 'count(/SubSample/Participant)');
    SET vUserID = ExtractValue(ptxtXML, '/SubSample/@UserID');
    IF vParts = 0 OR vUserID NOT REGEXP '^[0-9]+$' THEN
        SET psErrorMessage = 'Import failed: the file holds no user or no sub-sample participants.';
        LEAVE proc;
    END IF;
    CREATE OR REPLACE TEMPORARY TABLE tmpSubPart (ParticipantID VARCHAR(20), FundingStreamAbbrv VARCHAR(20),
        PSUType VARCHAR(100), PSUName VARCHAR(200), Flags VARCHAR(50), Comment TEXT);
    CREATE OR REPLACE TEMPORARY TABLE tmpSubElem (ParticipantID VARCHAR(20), colID VARCHAR(20),
        ReportedValue TEXT, DEVIndicator VARCHAR(20));
    -- Each participant is cut out of the text and read on its own, so each read parses a short text.
    WHILE i < vParts DO
        SET i = i + 1;
        SET vPart = SUBSTRING_INDEX(SUBSTRING_INDEX(ptxtXML, '</Participant>', i), '</Participant>', -1);
        SET vPart = CONCAT(SUBSTRING(vPart, LOCATE('<Participant', vPart)), '</Participant>');
        INSERT INTO tmpSubPart VALUES (ExtractValue(vPart, '/Participant/@ParticipantID'),
            ExtractValue(vPart, '/Participant/@FundingStreamAbbrv'),
            fnDEVXmlText(ExtractValue(vPart, '/Participant/@PSUType')),
            fnDEVXmlText(ExtractValue(vPart, '/Participant/@PSUName')),
            CONCAT_WS(',', ExtractValue(vPart, '/Participant/@IsValidated'), ExtractValue(vPart, '/Participant/@WrongSSN'),
                ExtractValue(vPart, '/Participant/@UnableToLocate'), ExtractValue(vPart, '/Participant/@InvalidRecord'),
                ExtractValue(vPart, '/Participant/@MissingRecord')),
            fnDEVXmlText(ExtractValue(vPart, '/Participant/@Comment')));
        SET vElems = IFNULL(ExtractValue(vPart, 'count(/Participant/Element)'), 0);
        SET j = 0;
        WHILE j < vElems DO
            SET j = j + 1;
            INSERT INTO tmpSubElem VALUES (ExtractValue(vPart, '/Participant/@ParticipantID'),
                ExtractValue(vPart, CONCAT('/Participant/Element[', j, ']/@colID')),
                fnDEVXmlText(ExtractValue(vPart, CONCAT('/Participant/Element[', j, ']/@ReportedValue'))),
                ExtractValue(vPart, CONCAT('/Participant/Element[', j, ']/@DEVIndicator')));
        END WHILE;
    END WHILE;
    IF EXISTS (SELECT 1 FROM tmpSubPart WHERE IFNULL(ParticipantID, '') NOT REGEXP '^[0-9]+$'
               OR FundingStreamAbbrv NOT IN (SELECT FundingStreamAbbrv FROM FundingStream)
               OR IFNULL(Flags, '') NOT REGEXP '^[01],[01],[01],[01],[01]$') THEN
        SET psErrorMessage = 'Import failed: a participant has a bad ID, funding stream or flag.';
    ELSEIF EXISTS (SELECT 1 FROM tmpSubElem t LEFT JOIN DEVElement e ON CAST(e.colID AS CHAR) = t.colID
                   WHERE e.colID IS NULL OR IFNULL(t.DEVIndicator, '') NOT IN ('-1', '0', '1')) THEN
        SET psErrorMessage = 'Import failed: an element has an unknown colID or a bad DEVIndicator.';
    ELSE
        INSERT INTO DEVSample (ParticipantID, UserID, FundingStreamAbbrv, PSUType, PSUName, IsValidated,
                               WrongSSN, UnableToLocate, InvalidRecord, MissingRecord, Comment)
            SELECT ParticipantID, vUserID, FundingStreamAbbrv, PSUType, PSUName, SUBSTRING(Flags, 1, 1),
                   SUBSTRING(Flags, 3, 1), SUBSTRING(Flags, 5, 1), SUBSTRING(Flags, 7, 1), SUBSTRING(Flags, 9, 1), Comment
            FROM tmpSubPart
        ON DUPLICATE KEY UPDATE UserID = VALUES(UserID), FundingStreamAbbrv = VALUES(FundingStreamAbbrv),
            PSUType = VALUES(PSUType), PSUName = VALUES(PSUName), IsValidated = VALUES(IsValidated),
            WrongSSN = VALUES(WrongSSN), UnableToLocate = VALUES(UnableToLocate),
            InvalidRecord = VALUES(InvalidRecord), MissingRecord = VALUES(MissingRecord), Comment = VALUES(Comment);
        INSERT INTO DEVRow (ParticipantID, colID, ReportedValue, DEVIndicator)
            SELECT ParticipantID, colID, ReportedValue, DEVIndicator FROM tmpSubElem
        ON DUPLICATE KEY UPDATE ReportedValue = VALUES(ReportedValue), DEVIndicator = VALUES(DEVIndicator);
    END IF;
    DROP TEMPORARY TABLE tmpSubPart;
    DROP TEMPORARY TABLE tmpSubElem;
END //

DELIMITER ;

-- LXData -----------------------------------------------------------------------------------------
USE LXData;

CREATE TABLE IF NOT EXISTS DEVElement (
    colID          INT PRIMARY KEY,
    ColumnName     VARCHAR(64) NOT NULL,             -- a column of LXParticipant
    SequenceNumber INT NOT NULL,
    IsCorrectable  TINYINT NOT NULL DEFAULT 1,
    IsHeader       TINYINT NOT NULL DEFAULT 0
);
CREATE TABLE IF NOT EXISTS DEVSample (
    ParticipantID      INT PRIMARY KEY,
    UserID             INT NOT NULL,
    FundingStreamAbbrv VARCHAR(10) NOT NULL DEFAULT '',
    PSUType            VARCHAR(10) NULL,
    PSUName            VARCHAR(100) NULL,
    IsValidated        TINYINT NOT NULL DEFAULT 0,
    Comment            VARCHAR(2000) NOT NULL DEFAULT '',
    WrongSSN           TINYINT NOT NULL DEFAULT 0,
    UnableToLocate     TINYINT NOT NULL DEFAULT 0,
    InvalidRecord      TINYINT NOT NULL DEFAULT 0,
    MissingRecord      TINYINT NOT NULL DEFAULT 0,
    ValidatedBy        INT NULL,
    ValidatedAt        DATETIME NULL,
    KEY (UserID)
);
CREATE TABLE IF NOT EXISTS DEVRow (
    ParticipantID INT NOT NULL,
    colID         INT NOT NULL,
    ReportedValue VARCHAR(255) NULL,
    DEVIndicator  TINYINT NOT NULL DEFAULT -1,
    PRIMARY KEY (ParticipantID, colID)
);

DELETE FROM DEVElement;
INSERT INTO DEVElement (colID, ColumnName, SequenceNumber, IsCorrectable, IsHeader) VALUES
    (1, 'OBSNumber', 1, 1, 1), (2, 'IndividualIdentifier', 2, 1, 1), (3, 'WIBName', 3, 1, 1),
    (4, 'OfficeName', 4, 1, 1), (5, 'CaseManager', 5, 1, 1), (6, 'UserField1', 6, 1, 1),
    (7, 'UserField2', 7, 1, 1),
    (11, 'DateOfBirth', 11, 1, 0), (12, 'ParticipationDate', 12, 1, 0), (13, 'ExitDate', 13, 1, 0),
    (14, 'EmployedAtParticipation', 14, 1, 0), (15, 'Veteran', 15, 1, 0), (16, 'DisabledVeteran', 16, 1, 0),
    (17, 'StaffAssistedService', 17, 1, 0), (18, 'ReferredToEmployment', 18, 1, 0),
    (19, 'DVOPService', 19, 1, 0), (20, 'LVERService', 20, 1, 0),
    (21, 'WagesQ1', 21, 0, 0), (22, 'WagesQ2', 22, 0, 0), (23, 'WagesQ3', 23, 0, 0);

DROP PROCEDURE IF EXISTS spDEVAddRows;
DROP PROCEDURE IF EXISTS spLXGetDEVRowCount;
DROP PROCEDURE IF EXISTS spLXAddDEVParticipants;
DROP PROCEDURE IF EXISTS spLXGetDEVParticipants;
DROP PROCEDURE IF EXISTS spLXGetDEVRows;
DROP PROCEDURE IF EXISTS spLXGetDEVValidationCounts;
DROP PROCEDURE IF EXISTS spLXSaveDEVIndicator;
DROP PROCEDURE IF EXISTS spLXSaveDEVParticipant;

DELIMITER //

CREATE PROCEDURE spDEVAddRows(IN pnUserID INT, IN psTable VARCHAR(64))
BEGIN
    SELECT GROUP_CONCAT(CONCAT('SELECT s.ParticipantID, ', e.colID, ', CAST(p.', e.ColumnName,
               ' AS CHAR) FROM DEVSample s JOIN ', psTable, ' p ON p.ParticipantID = s.ParticipantID',
               ' WHERE s.UserID = ', pnUserID) SEPARATOR ' UNION ALL ')
      INTO @sqlDEVRows FROM DEVElement e;
    SET @sqlDEVRows = CONCAT('INSERT INTO DEVRow (ParticipantID, colID, ReportedValue) ', @sqlDEVRows);
    PREPARE stmtDEVRows FROM @sqlDEVRows;
    EXECUTE stmtDEVRows;
    DEALLOCATE PREPARE stmtDEVRows;
END //

CREATE PROCEDURE spLXGetDEVRowCount()
BEGIN
    SELECT COUNT(*) AS RecCount FROM DEVSample;
END //

-- MenuItemProcs.doDEVSample: replaces the user's sample with 25 of the user's LX participants
-- (all when fewer), drawn at random. With no participants the earlier sample stays.
CREATE PROCEDURE spLXAddDEVParticipants(IN pnUserID INT, IN pcApplicationAbbrv VARCHAR(10))
BEGIN
    IF EXISTS (SELECT 1 FROM LXParticipant WHERE UserID = pnUserID) THEN
        DELETE r FROM DEVRow r JOIN DEVSample s ON s.ParticipantID = r.ParticipantID WHERE s.UserID = pnUserID;
        DELETE FROM DEVSample WHERE UserID = pnUserID;
        INSERT INTO DEVSample (ParticipantID, UserID)
            SELECT ParticipantID, UserID FROM LXParticipant WHERE UserID = pnUserID ORDER BY RAND() LIMIT 25;
        CALL spDEVAddRows(pnUserID, 'LXParticipant');
    END IF;
END //

CREATE PROCEDURE spLXGetDEVParticipants(IN pnUserID INT)
BEGIN
    SELECT s.ParticipantID,
           MAX(IF(e.ColumnName = 'OBSNumber', r.ReportedValue, NULL)) AS OBSNumber,
           MAX(IF(e.ColumnName = 'WIBName', r.ReportedValue, NULL)) AS WIBName,
           MAX(IF(e.ColumnName = 'OfficeName', r.ReportedValue, NULL)) AS OfficeName,
           MAX(IF(e.ColumnName = 'CaseManager', r.ReportedValue, NULL)) AS CaseManager,
           s.IsValidated
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID
    WHERE s.UserID = pnUserID
    GROUP BY s.ParticipantID, s.IsValidated
    ORDER BY s.ParticipantID;
END //

-- frmDEVWorkSheet.getSelectedRow: one participant's worksheet rows (0: the whole sample).
CREATE PROCEDURE spLXGetDEVRows(IN pnParticipantID INT, IN pnUserID INT)
BEGIN
    SELECT s.ParticipantID, e.ColumnName, r.ReportedValue, e.colID, e.IsCorrectable, r.DEVIndicator,
           e.SequenceNumber, s.IsValidated, s.Comment, s.WrongSSN, s.UnableToLocate, s.InvalidRecord,
           s.MissingRecord
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID
    WHERE s.UserID = pnUserID AND (IFNULL(pnParticipantID, 0) = 0 OR s.ParticipantID = pnParticipantID)
    ORDER BY s.ParticipantID, e.SequenceNumber;
END //

CREATE PROCEDURE spLXGetDEVValidationCounts(IN pnUserID INT)
BEGIN
    SELECT COUNT(*) AS SampleCount, IFNULL(SUM(IsValidated), 0) AS ValidatedCount
    FROM DEVSample WHERE UserID = pnUserID;
    SELECT e.ColumnName AS DataElement, SUM(r.DEVIndicator = 1) AS Passed, SUM(r.DEVIndicator = 0) AS Failed
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
    WHERE s.UserID = pnUserID
    GROUP BY e.colID, e.ColumnName, e.SequenceNumber
    ORDER BY e.SequenceNumber;
END //

CREATE PROCEDURE spLXSaveDEVIndicator(IN pnParticipantID INT, IN pncolID INT, IN pnDEVIndicator INT)
BEGIN
    UPDATE DEVRow SET DEVIndicator = pnDEVIndicator
    WHERE ParticipantID = pnParticipantID AND colID = pncolID;
END //

CREATE PROCEDURE spLXSaveDEVParticipant(IN pnParticipantID INT, IN pnUserID INT, IN psComment VARCHAR(2000),
    IN pbWrongSSN TINYINT, IN pbUnableToLocate TINYINT, IN pbInvalidRecord TINYINT, IN pbMissingRecord TINYINT)
BEGIN
    UPDATE DEVSample s
    SET s.Comment = IFNULL(psComment, ''), s.WrongSSN = IFNULL(pbWrongSSN, 0),
        s.UnableToLocate = IFNULL(pbUnableToLocate, 0), s.InvalidRecord = IFNULL(pbInvalidRecord, 0),
        s.MissingRecord = IFNULL(pbMissingRecord, 0), s.ValidatedBy = pnUserID, s.ValidatedAt = NOW(),
        s.IsValidated = (s.WrongSSN + s.UnableToLocate + s.InvalidRecord + s.MissingRecord > 0
            OR NOT EXISTS (SELECT 1 FROM DEVRow r JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
                           WHERE r.ParticipantID = s.ParticipantID AND r.DEVIndicator = -1))
    WHERE s.ParticipantID = pnParticipantID;
END //

DELIMITER ;

-- Metadata ---------------------------------------------------------------------------------------
USE ZalleTiaData;

SET @wiaApp = (SELECT ApplicationID FROM Applications WHERE ApplicationAbbrv = 'WIA');
SET @lxApp = (SELECT ApplicationID FROM Applications WHERE ApplicationAbbrv = 'LX');
SET @wiaRoot = (SELECT NodeID FROM TreeNodes WHERE ApplicationID = @wiaApp AND ParentID IS NULL);
SET @lxRoot = (SELECT NodeID FROM TreeNodes WHERE ApplicationID = @lxApp AND ParentID IS NULL);

DELETE FROM MenuItems WHERE MenuID BETWEEN 900 AND 949 ORDER BY MenuID DESC;
DELETE FROM TreeNodes WHERE NodeID BETWEEN 900 AND 949 ORDER BY NodeID DESC;

-- WIA: the DEV node (its menus draw the sample and open a funding stream's worksheet, which
-- reads its stream from the menu text) and its export/import nodes. LX: the DEV Worksheet node.
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder) VALUES
    (900, @wiaApp, @wiaRoot, 'DEV',               NULL,                  NULL,   5),
    (901, @wiaApp, 900,      'Export Worksheet',  'frmExportWorksheet',  'FORM', 1),
    (902, @wiaApp, 900,      'Export Sub-Sample', 'frmExportSubSample',  'FORM', 2),
    (903, @wiaApp, 900,      'Import Sub-Sample', 'frmImportSubSample',  'FORM', 3),
    (910, @lxApp,  @lxRoot,  'DEV Worksheet',     'frmDEVWorkSheet',     'FORM', 5);

INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder) VALUES
    (920, @wiaApp, 900, NULL, 'DEV &Sample',                  NULL,                  NULL,                 NULL,   1),
    (921, @wiaApp, 900, 920,  'WIB PSU',                      'doWIADEVBasicSample', NULL,                 NULL,   1),
    (922, @wiaApp, 900, 920,  'Office PSU',                   'doWIADEVBasicSample', NULL,                 NULL,   2),
    (925, @wiaApp, 900, NULL, 'DEV &Worksheets',              NULL,                  NULL,                 NULL,   2),
    (926, @wiaApp, 900, 925,  '&Adult Worksheet',             'displayMenuItemForm', 'frmWIADEVWorkSheet', 'FORM', 1),
    (927, @wiaApp, 900, 925,  '&Dislocated Worker Worksheet', 'displayMenuItemForm', 'frmWIADEVWorkSheet', 'FORM', 2),
    (928, @wiaApp, 900, 925,  '&NEG Worksheet',               'displayMenuItemForm', 'frmWIADEVWorkSheet', 'FORM', 3),
    (929, @wiaApp, 900, 925,  '&Older Youth Worksheet',       'displayMenuItemForm', 'frmWIADEVWorkSheet', 'FORM', 4),
    (930, @wiaApp, 900, 925,  '&Younger Youth Worksheet',     'displayMenuItemForm', 'frmWIADEVWorkSheet', 'FORM', 5),
    (940, @lxApp,  910, NULL, 'DEV &Sample',                  NULL,                  NULL,                 NULL,   1),
    (941, @lxApp,  910, 940,  '&Draw DEV Sample',             'doDEVSample',         NULL,                 NULL,   1);
