-- Exports: the tree nodes and menu items of the export jobs (EBSS export, e-submission,
-- performance groups, LX ETA 9002/VETS 200, WIASRD), and the procedures they run in the WIA and
-- LX user databases: spEBSSExport, spGetWIAXMLExtract/spGetLXXMLExtract,
-- spGetWIAParticipantExiter/spGetLXParticipantExiter, spGetWIAPerformanceGroups/
-- spGetLXPerformanceGroups, the LX report procedures (spExecReport, spExec9002BReport ...
-- spExecVetsCReport, spExec9002EReport; also read by the Crystal reports) and spWIASRDExport.
-- Metadata rows use IDs 1100-1149.

USE ZalleTiaData;

DELETE FROM MenuItems WHERE MenuID BETWEEN 1100 AND 1149 AND ParentMenuID IS NOT NULL;
DELETE FROM MenuItems WHERE MenuID BETWEEN 1100 AND 1149;
DELETE FROM TreeNodes WHERE NodeID BETWEEN 1100 AND 1149 AND ParentID BETWEEN 1100 AND 1149;
DELETE FROM TreeNodes WHERE NodeID BETWEEN 1100 AND 1149;

-- An "Exports" node under each application's root, with a node for each export form.
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT 1100 + 10 * (a.ApplicationAbbrv = 'LX'), a.ApplicationID, t.NodeID, 'Exports', NULL, NULL, 8
FROM Applications a JOIN TreeNodes t ON t.ApplicationID = a.ApplicationID AND t.ParentID IS NULL
WHERE a.ApplicationAbbrv IN ('WIA', 'LX');

INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT p.NodeID + f.n, p.ApplicationID, p.NodeID, f.NodeName, f.FormName, 'FORM', f.n
FROM TreeNodes p
JOIN (SELECT 1 AS n, 'EBSS Export' AS NodeName, 'frmEBSSExport' AS FormName
      UNION ALL SELECT 2, 'E-Submission', 'frmESubmission') f
WHERE p.NodeID IN (1100, 1110);

-- The "E&xports" menu of each Exports node: the MenuItemProcs jobs and the export forms.
INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder)
SELECT NodeID, ApplicationID, NodeID, NULL, 'E&xports', NULL, NULL, NULL, 1
FROM TreeNodes WHERE NodeID IN (1100, 1110);

INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder)
SELECT m.MenuID + i.n, m.ApplicationID, m.NodeID, m.MenuID, i.MenuItem, i.ProcName, i.FormName, i.FormType, i.n
FROM MenuItems m
JOIN (SELECT 'WIA' AS Abbrv, 1 AS n, '&EBSS Export' AS MenuItem, 'displayMenuItemForm' AS ProcName, 'frmEBSSExport' AS FormName, 'FORM' AS FormType
      UNION ALL SELECT 'WIA', 2, 'E-&Submission', 'displayMenuItemForm', 'frmESubmission', 'FORM'
      UNION ALL SELECT 'WIA', 3, 'Export &Performance Groups', 'doExportPerformanceGroups', NULL, NULL
      UNION ALL SELECT 'WIA', 4, '&WIASRD Export', 'doWIASRDExport', NULL, NULL
      UNION ALL SELECT 'LX', 1, '&EBSS Export', 'displayMenuItemForm', 'frmEBSSExport', 'FORM'
      UNION ALL SELECT 'LX', 2, 'E-&Submission', 'displayMenuItemForm', 'frmESubmission', 'FORM'
      UNION ALL SELECT 'LX', 3, 'Export &Performance Groups', 'doExportPerformanceGroups', NULL, NULL
      UNION ALL SELECT 'LX', 4, 'ETA &9002/VETS 200 Export', 'doLXExport', NULL, NULL) i
JOIN Applications a ON a.ApplicationID = m.ApplicationID AND a.ApplicationAbbrv = i.Abbrv
WHERE m.MenuID IN (1100, 1110);

-- WIAData ----------------------------------------------------------------------------------------
-- Participants, groups and metrics are the import's (WIAParticipant, WIAPerfGroup, WIAMetric,
-- WIARVCounts, TableO), the options 14_options.sql's (ReportingOptions, ReportingOptionRanges, States),
-- the DEV sample 16_dev.sql's (DEVSample, DEVRow, DEVElement).
USE WIAData;

DROP PROCEDURE IF EXISTS spEBSSExport;
DROP PROCEDURE IF EXISTS spGetWIAParticipantExiter;
DROP PROCEDURE IF EXISTS spGetWIAPerformanceGroups;
DROP PROCEDURE IF EXISTS spWIASRDExport;
DROP PROCEDURE IF EXISTS spGetWIAXMLExtract;

DELIMITER //

-- frmEBSSExport: one result table per EBSS table, of the user whose reporting options were saved
-- last (no parameter is passed): ReportID (the file is Table<ReportID>.csv), StateCode and
-- ProgramYear (text) of those options, then each row's Value1, Numerator1, Denominator1 (the
-- calculated metric: result, numerator, denominator), rows in measure order. ReportID B Adult,
-- E DW, G NEG, H older youth, J younger youth, K youth common measures; O the local areas of
-- Table O, whose columns after the third are written as they are. No options saved: no rows.
CREATE PROCEDURE spEBSSExport()
BEGIN
    DECLARE i INT DEFAULT 1;
    WHILE i <= 6 DO
        SELECT ELT(i, 'B', 'E', 'G', 'H', 'J', 'K') AS ReportID, o.StateCode,
               CAST(o.ProgramYearID AS CHAR) AS ProgramYear, m.MeasureAbbrv,
               m.Result AS Value1, m.Numerator AS Numerator1, m.Denominator AS Denominator1
        FROM (SELECT r.UserID, r.ProgramYearID, s.StateCode FROM ReportingOptions r
              JOIN States s ON s.StateID = r.StateID ORDER BY r.SavedAt DESC LIMIT 1) o
        JOIN WIAMetric m ON m.UserID = o.UserID
         AND m.FundingStreamAbbrv = ELT(i, 'Adult', 'DW', 'NEG', 'OY', 'YY', 'Youth')
        ORDER BY (SELECT MIN(d.SortOrder) FROM WIAPerfGroupDef d
                  WHERE d.FundingStreamAbbrv = m.FundingStreamAbbrv AND d.MeasureAbbrv = m.MeasureAbbrv);
        SET i = i + 1;
    END WHILE;
    SELECT 'O' AS ReportID, o.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear,
           t.ETAAssignedNumber, t.LocalAreaName, t.O1, t.O2, t.O3, t.O4, t.O5, t.O6, t.O7, t.O8, t.O9, t.O10, t.O11, t.O12, t.O13, t.O14, t.O15, t.O16, t.O17, t.O18, t.O19, t.O20, t.O21, t.O22, t.O23, t.O24, t.O25, t.O26, t.O27, t.O28, t.O29, t.O30, t.O31, t.O32, t.O33, t.O34, t.O35, t.O36, t.O37, t.O38, t.O39, t.O40, t.O41, t.O42, t.O43, t.O44, t.O45, t.O46, t.O47, t.O48, t.O49, t.O50, t.O51, t.O52, t.O53, t.O54, t.O55
    FROM (SELECT r.UserID, r.ProgramYearID, s.StateCode FROM ReportingOptions r
          JOIN States s ON s.StateID = r.StateID ORDER BY r.SavedAt DESC LIMIT 1) o
    JOIN TableO t ON t.UserID = o.UserID
    ORDER BY t.LocalAreaID;
END //

-- doExportPerformanceGroups: eight count tables in the order of the code's file names (Adult, DW,
-- NEG, youth (OY and YY) participants, then the same four for exiters), one row per user:
-- UserID, StateCode, ProgramYear, FundingStream, RecordCount, and three columns the file leaves
-- out (CohortAbbrv, ProgramStartDate, ProgramEndDate: the range counted). Participants: active
-- within the user's PARTIC range; exiters: exited within the YOUTHEXIT range; under the user's
-- option filters (no options saved: no limits).
CREATE PROCEDURE spGetWIAParticipantExiter()
BEGIN
    DECLARE i INT DEFAULT 0;
    DROP TEMPORARY TABLE IF EXISTS tmpWIAExport;
    CREATE TEMPORARY TABLE tmpWIAExport AS
        SELECT p.UserID, s.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear,
               IF(p.FundingStreamAbbrv IN ('OY', 'YY'), 'Y', p.FundingStreamAbbrv) AS FundingStream,
               p.ParticipationDate <= IFNULL(rp.ProgramEndDate, '9999-12-31')
                   AND IFNULL(p.ExitDate, '9999-12-31') >= IFNULL(rp.ProgramStartDate, '1000-01-01') AS InPartic,
               IFNULL(p.ExitDate BETWEEN IFNULL(rx.ProgramStartDate, '1000-01-01') AND IFNULL(rx.ProgramEndDate, '9999-12-31'), 0) AS InExit,
               rp.ProgramStartDate AS PartStart, rp.ProgramEndDate AS PartEnd,
               rx.ProgramStartDate AS ExitStart, rx.ProgramEndDate AS ExitEnd
        FROM WIAParticipant p
        LEFT JOIN ReportingOptions o ON o.UserID = p.UserID
        LEFT JOIN States s ON s.StateID = o.StateID
        LEFT JOIN ReportingOptionRanges rp ON rp.UserID = p.UserID AND rp.CohortAbbrv = 'PARTIC'
        LEFT JOIN ReportingOptionRanges rx ON rx.UserID = p.UserID AND rx.CohortAbbrv = 'YOUTHEXIT'
        WHERE (IFNULL(o.WIBName, '') = '' OR p.WIBName = o.WIBName)
          AND (IFNULL(o.OfficeName, '') = '' OR p.OfficeName = o.OfficeName)
          AND (IFNULL(o.CaseManager, '') = '' OR p.CaseManager = o.CaseManager)
          AND (IFNULL(o.UserField1, '') = '' OR p.UserField1 = o.UserField1)
          AND (IFNULL(o.UserField2, '') = '' OR p.UserField2 = o.UserField2);
    WHILE i < 8 DO
        SELECT UserID, StateCode, ProgramYear, FundingStream, SUM(IF(i < 4, InPartic, InExit)) AS RecordCount,
               IF(i < 4, 'PARTIC', 'YOUTHEXIT') AS CohortAbbrv,
               MIN(IF(i < 4, PartStart, ExitStart)) AS ProgramStartDate, MIN(IF(i < 4, PartEnd, ExitEnd)) AS ProgramEndDate
        FROM tmpWIAExport
        WHERE FundingStream = ELT(i MOD 4 + 1, 'Adult', 'DW', 'NEG', 'Y')
        GROUP BY UserID, StateCode, ProgramYear, FundingStream
        HAVING RecordCount > 0
        ORDER BY UserID;
        SET i = i + 1;
    END WHILE;
    DROP TEMPORARY TABLE tmpWIAExport;
END //

-- doExportPerformanceGroups: every calculated performance outcome group's participants, ordered
-- by group; the last column (PGName, the group id) names each group's file.
CREATE PROCEDURE spGetWIAPerformanceGroups()
BEGIN
    SELECT p.UserID, p.IndividualIdentifier, p.FundingStreamAbbrv, p.WIBName, p.OfficeName, p.CaseManager,
           DATE_FORMAT(p.ParticipationDate, '%Y-%m-%d') AS ParticipationDate,
           DATE_FORMAT(p.ExitDate, '%Y-%m-%d') AS ExitDate, d.MeasureName, d.InNumerator, d.GroupID AS PGName
    FROM WIAPerfGroup g
    JOIN WIAPerfGroupDef d ON d.GroupID = g.GroupID
    JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID
    ORDER BY d.GroupID, p.UserID, p.IndividualIdentifier;
END //

-- doWIASRDExport: table 0 the header (StCode, ProgYr of the user's reporting options; no row when
-- none are saved), table 1 the user's participant records in file order, dates as yyyymmdd.
CREATE PROCEDURE spWIASRDExport(IN pnUserID INT)
BEGIN
    SELECT s.StateCode AS StCode, CAST(o.ProgramYearID AS CHAR) AS ProgYr
    FROM ReportingOptions o JOIN States s ON s.StateID = o.StateID
    WHERE o.UserID = pnUserID;
    SELECT s.StateCode, p.IndividualIdentifier, p.FundingStreamAbbrv, DATE_FORMAT(p.DateOfBirth, '%Y%m%d') AS DateOfBirth,
           p.WIBName, p.OfficeName, p.CaseManager, p.UserField1, p.UserField2,
           DATE_FORMAT(p.ParticipationDate, '%Y%m%d') AS ParticipationDate, DATE_FORMAT(p.ExitDate, '%Y%m%d') AS ExitDate,
           p.EmployedAtParticipation, p.HasDiplomaAtParticipation, p.BasicSkillsDeficient, p.ReceivedTraining,
           p.CredentialAttained, p.EFLGain, p.WagesQ1, p.WagesQ2, p.WagesQ3, p.EducationQ1, p.EducationQ3
    FROM WIAParticipant p
    LEFT JOIN ReportingOptions o ON o.UserID = p.UserID
    LEFT JOIN States s ON s.StateID = o.StateID
    WHERE p.UserID = pnUserID
    ORDER BY p.ObsNumber;
END //

-- frmESubmission: the user's e-submission rows for pcExtractType DEV, RV or Both, each with the
-- state and program year of the user's reporting options. DEV: per funding stream and data element
-- of the DEV sample, the answers passed and failed. RV: per calculated metric, its numerator and
-- denominator (ItemCode <stream>-<measure>-Num/-Den, as in the counts files) beside the value the
-- state reported in its counts file (annual 9091 or quarterly 9090 by the options' report type).
CREATE PROCEDURE spGetWIAXMLExtract(IN pcExtractType VARCHAR(10), IN pnUserID INT)
BEGIN
    SELECT 'DEV' AS ExtractType, st.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear,
           s.FundingStreamAbbrv, e.ColumnName AS ItemCode, SUM(r.DEVIndicator = 1) AS Passed,
           SUM(r.DEVIndicator = 0) AS Failed, NULL AS ReportedValue, NULL AS ValidatedValue
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
    LEFT JOIN ReportingOptions o ON o.UserID = s.UserID
    LEFT JOIN States st ON st.StateID = o.StateID
    WHERE s.UserID = pnUserID AND pcExtractType IN ('DEV', 'Both')
    GROUP BY st.StateCode, o.ProgramYearID, s.FundingStreamAbbrv, e.ColumnName, e.SequenceNumber
    UNION ALL
    SELECT 'RV', st.StateCode, CAST(o.ProgramYearID AS CHAR), m.FundingStreamAbbrv,
           CONCAT(m.FundingStreamAbbrv, '-', m.MeasureAbbrv, '-', k.Part), NULL, NULL, c.ReportedValue,
           IF(k.Part = 'Num', m.Numerator, m.Denominator)
    FROM WIAMetric m
    JOIN (SELECT 'Num' AS Part UNION ALL SELECT 'Den') k
    LEFT JOIN ReportingOptions o ON o.UserID = m.UserID
    LEFT JOIN States st ON st.StateID = o.StateID
    LEFT JOIN WIARVCounts c ON c.UserID = m.UserID AND c.FileRecordLayoutTypeID = IF(o.ReportTypeID = 2, 603, 602)
     AND c.ItemCode = CONCAT(m.FundingStreamAbbrv, '-', m.MeasureAbbrv, '-', k.Part)
    WHERE m.UserID = pnUserID AND pcExtractType IN ('RV', 'Both')
    ORDER BY ExtractType, FundingStreamAbbrv, ItemCode;
END //

DELIMITER ;

-- LXData -----------------------------------------------------------------------------------------
-- Participants, employers, groups and metrics are the import's (LXParticipant, LX9002EEmployer,
-- LXPerfGroup, LXMetric, LXRVCounts), the options 14_options.sql's, the DEV sample 16_dev.sql's.
USE LXData;

-- The lines of the ETA 9002 A-E and VETS 200 A-C reports: which measure each line counts.
DROP TABLE IF EXISTS LXExportReportRow;
CREATE TABLE LXExportReportRow (
    ReportType  VARCHAR(10) NOT NULL,
    RowNum      INT NOT NULL,
    RowLabel    VARCHAR(100) NOT NULL,
    Measure     VARCHAR(10) NOT NULL,
    PRIMARY KEY (ReportType, RowNum)
);
INSERT INTO LXExportReportRow VALUES
    ('9002A', 1, 'Total Participants', 'PART'),
    ('9002A', 2, 'Received Staff-Assisted Services', 'STAFF'),
    ('9002A', 3, 'Referred to Employment', 'REFER'),
    ('9002A', 4, 'Employed at Participation', 'EMPPART'),
    ('9002A', 5, 'Total Exiters', 'EXIT'),
    ('9002B', 1, 'Veteran Participants', 'PART'),
    ('9002B', 2, 'Received Staff-Assisted Services', 'STAFF'),
    ('9002B', 3, 'Referred to Employment', 'REFER'),
    ('9002B', 4, 'Received DVOP Services', 'DVOP'),
    ('9002B', 5, 'Received LVER Services', 'LVER'),
    ('9002B', 6, 'Veteran Exiters', 'EXIT'),
    ('9002E', 1, 'Employers Served', 'EMPSRV'),
    ('9002E', 2, 'Employers Receiving Staff-Assisted Services', 'EMPSTAFF'),
    ('9002E', 3, 'Percent Receiving Staff-Assisted Services', 'EMPSTAFFRT'),
    ('9002E', 4, 'Job Openings Listed', 'OPEN'),
    ('9002E', 5, 'Job Openings Filled', 'FILL'),
    ('9002E', 6, 'Job Openings Filled Rate', 'FILLRT');
-- VETS 200 A-C: services first, then the outcome lines that 9002 C and D hold.
INSERT INTO LXExportReportRow
SELECT t.ReportType, r.RowNum, r.RowLabel, r.Measure
FROM (SELECT '200A' AS ReportType UNION ALL SELECT '200B' UNION ALL SELECT '200C') t
JOIN (SELECT 1 AS RowNum, 'Participants Served' AS RowLabel, 'PART' AS Measure
      UNION ALL SELECT 2, 'Received Staff-Assisted Services', 'STAFF'
      UNION ALL SELECT 3, 'Referred to Employment', 'REFER'
      UNION ALL SELECT 4, 'Exiters', 'EXIT') r;
INSERT INTO LXExportReportRow
SELECT t.ReportType, t.FirstRow + r.n, r.RowLabel, r.Measure
FROM (SELECT '9002C' AS ReportType, 0 AS FirstRow UNION ALL SELECT '9002D', 0
      UNION ALL SELECT '200A', 4 UNION ALL SELECT '200B', 4 UNION ALL SELECT '200C', 4) t
JOIN (SELECT 1 AS n, 'Entered Employment Rate Numerator' AS RowLabel, 'EERNUM' AS Measure
      UNION ALL SELECT 2, 'Entered Employment Rate Denominator', 'EERDEN'
      UNION ALL SELECT 3, 'Entered Employment Rate', 'EER'
      UNION ALL SELECT 4, 'Employment Retention Rate Numerator', 'ERRNUM'
      UNION ALL SELECT 5, 'Employment Retention Rate Denominator', 'ERRDEN'
      UNION ALL SELECT 6, 'Employment Retention Rate', 'ERR'
      UNION ALL SELECT 7, 'Average Earnings Total Earnings', 'AENUM'
      UNION ALL SELECT 8, 'Average Earnings Exiters', 'AEDEN'
      UNION ALL SELECT 9, 'Average Earnings', 'AE') r;

DROP FUNCTION IF EXISTS fnLXExportValue;
DROP PROCEDURE IF EXISTS spLXExportParticipants;
DROP PROCEDURE IF EXISTS spLXReportLines;
DROP PROCEDURE IF EXISTS spExecReport;
DROP PROCEDURE IF EXISTS spExec9002BReport;
DROP PROCEDURE IF EXISTS spExec9002CReport;
DROP PROCEDURE IF EXISTS spExec9002DReport;
DROP PROCEDURE IF EXISTS spExecVetsAReport;
DROP PROCEDURE IF EXISTS spExecVetsBReport;
DROP PROCEDURE IF EXISTS spExecVetsCReport;
DROP PROCEDURE IF EXISTS spExec9002EReport;
DROP PROCEDURE IF EXISTS spGetLXParticipantExiter;
DROP PROCEDURE IF EXISTS spGetLXPerformanceGroups;
DROP PROCEDURE IF EXISTS spEBSSExport;
DROP PROCEDURE IF EXISTS spGetLXXMLExtract;

DELIMITER //

-- A report value as text: a count (AENUM: dollars) when there is no denominator, else the rate
-- in percent (AE: the average in dollars); NULL when the column doesn't apply or the denominator
-- is 0.
CREATE FUNCTION fnLXExportValue(pcMeasure VARCHAR(10), pnNum DECIMAL(16,2), pnDen DECIMAL(16,2), pbApplies INT)
RETURNS VARCHAR(30) DETERMINISTIC
RETURN CASE WHEN NOT pbApplies THEN NULL
            WHEN pnDen IS NULL THEN FORMAT(pnNum, IF(pcMeasure = 'AENUM', 2, 0))
            WHEN pnDen = 0 THEN NULL
            ELSE FORMAT(pnNum * IF(pcMeasure = 'AE', 1, 100) / pnDen, 2) END //

-- Fills tmpLXExport with the participants of one user (pnUserID NULL: every user) that pass the
-- user's option filters, flagged by cohort (InPartic: active within the PARTIC range, InExit:
-- exited within the YOUTHEXIT range) and by calculated group (LXPerfGroup), and with the
-- user's employers served within the PARTIC range (IsEmployer 1, one row per employer).
CREATE PROCEDURE spLXExportParticipants(IN pnUserID INT)
BEGIN
    DROP TEMPORARY TABLE IF EXISTS tmpLXExport;
    CREATE TEMPORARY TABLE tmpLXExport AS
        SELECT p.UserID, 0 AS IsEmployer, p.Veteran, p.DisabledVeteran, p.StaffAssistedService,
               p.ReferredToEmployment, p.DVOPService, p.LVERService, p.EmployedAtParticipation,
               p.WagesQ2 + p.WagesQ3 AS Earnings, 0 AS JobOpenings, 0 AS OpeningsFilled,
               p.ParticipationDate <= IFNULL(rp.ProgramEndDate, '9999-12-31')
                   AND IFNULL(p.ExitDate, '9999-12-31') >= IFNULL(rp.ProgramStartDate, '1000-01-01') AS InPartic,
               IFNULL(p.ExitDate BETWEEN IFNULL(rx.ProgramStartDate, '1000-01-01') AND IFNULL(rx.ProgramEndDate, '9999-12-31'), 0) AS InExit,
               EXISTS (SELECT 1 FROM LXPerfGroup g WHERE g.ParticipantID = p.ParticipantID AND g.GroupID = 'LX-EER-1') AS EERNum,
               EXISTS (SELECT 1 FROM LXPerfGroup g WHERE g.ParticipantID = p.ParticipantID AND g.GroupID IN ('LX-EER-1', 'LX-EER-2')) AS EERDen,
               EXISTS (SELECT 1 FROM LXPerfGroup g WHERE g.ParticipantID = p.ParticipantID AND g.GroupID = 'LX-ERR-1') AS ERRNum,
               EXISTS (SELECT 1 FROM LXPerfGroup g WHERE g.ParticipantID = p.ParticipantID AND g.GroupID IN ('LX-ERR-1', 'LX-ERR-2')) AS ERRDen,
               EXISTS (SELECT 1 FROM LXPerfGroup g WHERE g.ParticipantID = p.ParticipantID AND g.GroupID = 'LX-AE-1') AS AEDen,
               s.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear, rp.ProgramStartDate AS PartStart,
               rp.ProgramEndDate AS PartEnd, rx.ProgramStartDate AS ExitStart, rx.ProgramEndDate AS ExitEnd
        FROM LXParticipant p
        LEFT JOIN ReportingOptions o ON o.UserID = p.UserID
        LEFT JOIN States s ON s.StateID = o.StateID
        LEFT JOIN ReportingOptionRanges rp ON rp.UserID = p.UserID AND rp.CohortAbbrv = 'PARTIC'
        LEFT JOIN ReportingOptionRanges rx ON rx.UserID = p.UserID AND rx.CohortAbbrv = 'YOUTHEXIT'
        WHERE (pnUserID IS NULL OR p.UserID = pnUserID)
          AND (IFNULL(o.WIBName, '') = '' OR p.WIBName = o.WIBName)
          AND (IFNULL(o.OfficeName, '') = '' OR p.OfficeName = o.OfficeName)
          AND (IFNULL(o.CaseManager, '') = '' OR p.CaseManager = o.CaseManager)
          AND (IFNULL(o.UserField1, '') = '' OR p.UserField1 = o.UserField1)
          AND (IFNULL(o.UserField2, '') = '' OR p.UserField2 = o.UserField2)
        UNION ALL
        SELECT e.UserID, 1, 0, 0, MAX(e.StaffAssistedService), 0, 0, 0, 0, 0, SUM(e.JobOpenings), SUM(e.OpeningsFilled),
               1, 0, 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, NULL, NULL
        FROM LX9002EEmployer e
        LEFT JOIN ReportingOptions o ON o.UserID = e.UserID
        LEFT JOIN ReportingOptionRanges rp ON rp.UserID = e.UserID AND rp.CohortAbbrv = 'PARTIC'
        WHERE (pnUserID IS NULL OR e.UserID = pnUserID)
          AND e.ServiceDate BETWEEN IFNULL(rp.ProgramStartDate, '1000-01-01') AND IFNULL(rp.ProgramEndDate, '9999-12-31')
          AND (IFNULL(o.WIBName, '') = '' OR e.WIBName = o.WIBName)
          AND (IFNULL(o.OfficeName, '') = '' OR e.OfficeName = o.OfficeName)
          AND (IFNULL(o.CaseManager, '') = '' OR e.CaseManager = o.CaseManager)
          AND (IFNULL(o.UserField1, '') = '' OR e.UserField1 = o.UserField1)
          AND (IFNULL(o.UserField2, '') = '' OR e.UserField2 = o.UserField2)
        GROUP BY e.UserID, e.EmployerID;
END //

-- One report's lines for one user: RepState,
-- RepPrdEnd, the value and flag (1: no value) of the Total, Veterans, Disabled Veterans and
-- Non-Veterans columns, then RowNum, RowLabel, ReportType, ReportTitle, RepPrdBegin, ProgramYear,
-- ReportQuarter, StateName, UserID and Measure. Each report counts its own population (9002 B
-- and D: veterans; VETS 200 A: DVOP, B: LVER, C: either service; 9002 E: employers); no rows when
-- that population is empty.
CREATE PROCEDURE spLXReportLines(IN pcReportType VARCHAR(10), IN pnUserID INT)
BEGIN
    CALL spLXExportParticipants(pnUserID);
    SELECT s.StateCode AS RepState, rp.ProgramEndDate AS RepPrdEnd,
           l.Total, l.Total IS NULL AS TotalFlag, l.Veterans, l.Veterans IS NULL AS VeteransFlag,
           l.DisabledVeterans, l.DisabledVeterans IS NULL AS DisabledVeteransFlag,
           l.NonVeterans, l.NonVeterans IS NULL AS NonVeteransFlag,
           l.RowNum, l.RowLabel, pcReportType AS ReportType,
           CASE pcReportType WHEN '9002A' THEN 'ETA 9002 A - Services to Participants'
                WHEN '9002B' THEN 'ETA 9002 B - Services to Veterans'
                WHEN '9002C' THEN 'ETA 9002 C - Performance Outcomes'
                WHEN '9002D' THEN 'ETA 9002 D - Performance Outcomes of Veterans'
                WHEN '9002E' THEN 'ETA 9002 E - Services to Employers'
                WHEN '200A' THEN 'VETS 200 A - DVOP Services'
                WHEN '200B' THEN 'VETS 200 B - LVER Services'
                ELSE 'VETS 200 C - DVOP and LVER Services' END AS ReportTitle,
           rp.ProgramStartDate AS RepPrdBegin, y.CodeName AS ProgramYear, o.ReportQtrDueID AS ReportQuarter,
           s.StateName, pnUserID AS UserID, l.Measure
    FROM (SELECT m.RowNum, m.RowLabel, m.Measure,
                 fnLXExportValue(m.Measure, SUM(m.Num), SUM(m.Den), 1) AS Total,
                 fnLXExportValue(m.Measure, SUM(m.Num * m.Veteran), SUM(m.Den * m.Veteran), pcReportType <> '9002E') AS Veterans,
                 fnLXExportValue(m.Measure, SUM(m.Num * m.DisabledVeteran), SUM(m.Den * m.DisabledVeteran), pcReportType <> '9002E') AS DisabledVeterans,
                 fnLXExportValue(m.Measure, SUM(m.Num * (1 - m.Veteran)), SUM(m.Den * (1 - m.Veteran)), pcReportType IN ('9002A', '9002C')) AS NonVeterans
          FROM (SELECT r.RowNum, r.RowLabel, r.Measure, t.Veteran, t.DisabledVeteran,
                       CASE r.Measure WHEN 'PART' THEN t.InPartic
                            WHEN 'STAFF' THEN t.InPartic AND t.StaffAssistedService
                            WHEN 'REFER' THEN t.InPartic AND t.ReferredToEmployment
                            WHEN 'EMPPART' THEN t.InPartic AND t.EmployedAtParticipation
                            WHEN 'DVOP' THEN t.InPartic AND t.DVOPService
                            WHEN 'LVER' THEN t.InPartic AND t.LVERService
                            WHEN 'EXIT' THEN t.InExit
                            WHEN 'EERNUM' THEN t.EERNum WHEN 'EER' THEN t.EERNum WHEN 'EERDEN' THEN t.EERDen
                            WHEN 'ERRNUM' THEN t.ERRNum WHEN 'ERR' THEN t.ERRNum WHEN 'ERRDEN' THEN t.ERRDen
                            WHEN 'AENUM' THEN t.AEDen * t.Earnings WHEN 'AE' THEN t.AEDen * t.Earnings
                            WHEN 'AEDEN' THEN t.AEDen
                            WHEN 'EMPSRV' THEN 1 WHEN 'EMPSTAFF' THEN t.StaffAssistedService
                            WHEN 'EMPSTAFFRT' THEN t.StaffAssistedService
                            WHEN 'OPEN' THEN t.JobOpenings
                            ELSE t.OpeningsFilled END AS Num,
                       CASE r.Measure WHEN 'EER' THEN t.EERDen WHEN 'ERR' THEN t.ERRDen WHEN 'AE' THEN t.AEDen
                            WHEN 'EMPSTAFFRT' THEN 1 WHEN 'FILLRT' THEN t.JobOpenings END AS Den
                FROM LXExportReportRow r
                JOIN tmpLXExport t ON t.IsEmployer = (pcReportType = '9002E')
                 AND CASE pcReportType WHEN '9002B' THEN t.Veteran WHEN '9002D' THEN t.Veteran
                          WHEN '200A' THEN t.DVOPService WHEN '200B' THEN t.LVERService
                          WHEN '200C' THEN t.DVOPService OR t.LVERService ELSE 1 END
                WHERE r.ReportType = pcReportType) m
          GROUP BY m.RowNum, m.RowLabel, m.Measure) l
    LEFT JOIN ReportingOptions o ON o.UserID = pnUserID
    LEFT JOIN States s ON s.StateID = o.StateID
    LEFT JOIN ProgramYears y ON y.CodeID = o.ProgramYearID
    LEFT JOIN ReportingOptionRanges rp ON rp.UserID = pnUserID AND rp.CohortAbbrv = 'PARTIC'
    ORDER BY l.RowNum;
    DROP TEMPORARY TABLE tmpLXExport;
END //

-- doLXExport and the LX report viewer: ReportName and UserType are taken and not used; the
-- report is the procedure's own (spExecReport: 9002 A).
CREATE PROCEDURE spExecReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('9002A', UserID) //
CREATE PROCEDURE spExec9002BReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('9002B', UserID) //
CREATE PROCEDURE spExec9002CReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('9002C', UserID) //
CREATE PROCEDURE spExec9002DReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('9002D', UserID) //
CREATE PROCEDURE spExecVetsAReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('200A', UserID) //
CREATE PROCEDURE spExecVetsBReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('200B', UserID) //
CREATE PROCEDURE spExecVetsCReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('200C', UserID) //
CREATE PROCEDURE spExec9002EReport(IN ReportName VARCHAR(100), IN UserID INT, IN UserType INT)
    CALL spLXReportLines('9002E', UserID) //

-- doExportPerformanceGroups: the participant and exiter count tables (as spGetWIAParticipantExiter,
-- without funding streams).
CREATE PROCEDURE spGetLXParticipantExiter()
BEGIN
    CALL spLXExportParticipants(NULL);
    SELECT UserID, StateCode, ProgramYear, SUM(InPartic) AS RecordCount, 'PARTIC' AS CohortAbbrv,
           MIN(PartStart) AS ProgramStartDate, MIN(PartEnd) AS ProgramEndDate
    FROM tmpLXExport WHERE IsEmployer = 0
    GROUP BY UserID, StateCode, ProgramYear HAVING RecordCount > 0 ORDER BY UserID;
    SELECT UserID, StateCode, ProgramYear, SUM(InExit) AS RecordCount, 'YOUTHEXIT' AS CohortAbbrv,
           MIN(ExitStart) AS ProgramStartDate, MIN(ExitEnd) AS ProgramEndDate
    FROM tmpLXExport WHERE IsEmployer = 0
    GROUP BY UserID, StateCode, ProgramYear HAVING RecordCount > 0 ORDER BY UserID;
    DROP TEMPORARY TABLE tmpLXExport;
END //

-- doExportPerformanceGroups: every calculated LX group's participants, ordered by group; the last
-- column (PGName, the group id) names each group's file.
CREATE PROCEDURE spGetLXPerformanceGroups()
BEGIN
    SELECT p.UserID, p.IndividualIdentifier, p.WIBName, p.OfficeName, p.CaseManager,
           DATE_FORMAT(p.ParticipationDate, '%Y-%m-%d') AS ParticipationDate,
           DATE_FORMAT(p.ExitDate, '%Y-%m-%d') AS ExitDate, p.Veteran, d.MeasureName, d.InNumerator, d.GroupID AS PGName
    FROM LXPerfGroup g
    JOIN LXPerfGroupDef d ON d.GroupID = g.GroupID
    JOIN LXParticipant p ON p.ParticipantID = g.ParticipantID
    ORDER BY d.GroupID, p.UserID, p.IndividualIdentifier;
END //

-- frmEBSSExport (LX): as in WIAData, from LXMetric: ReportID C all participants' outcomes, D
-- veterans' outcomes, E employer services.
CREATE PROCEDURE spEBSSExport()
BEGIN
    DECLARE i INT DEFAULT 1;
    WHILE i <= 3 DO
        SELECT ELT(i, 'C', 'D', 'E') AS ReportID, o.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear,
               m.MeasureAbbrv, m.Result AS Value1, m.Numerator AS Numerator1, m.Denominator AS Denominator1
        FROM (SELECT r.UserID, r.ProgramYearID, s.StateCode FROM ReportingOptions r
              JOIN States s ON s.StateID = r.StateID ORDER BY r.SavedAt DESC LIMIT 1) o
        JOIN LXMetric m ON m.UserID = o.UserID AND m.CategoryAbbrv = ELT(i, 'All', 'Vet', 'Employer')
        ORDER BY FIELD(m.MeasureAbbrv, 'EER', 'ERR', 'AE', 'EMPSRV', 'EMPSTAFF', 'FILL');
        SET i = i + 1;
    END WHILE;
END //

-- frmESubmission (LX): as spGetWIAXMLExtract; RV items are <category>-<measure>-Num/-Den of
-- LXMetric beside the value of that item code in the user's counts files.
CREATE PROCEDURE spGetLXXMLExtract(IN pcExtractType VARCHAR(10), IN pnUserID INT)
BEGIN
    SELECT 'DEV' AS ExtractType, st.StateCode, CAST(o.ProgramYearID AS CHAR) AS ProgramYear,
           e.ColumnName AS ItemCode, SUM(r.DEVIndicator = 1) AS Passed,
           SUM(r.DEVIndicator = 0) AS Failed, NULL AS ReportedValue, NULL AS ValidatedValue
    FROM DEVSample s
    JOIN DEVRow r ON r.ParticipantID = s.ParticipantID
    JOIN DEVElement e ON e.colID = r.colID AND e.IsHeader = 0
    LEFT JOIN ReportingOptions o ON o.UserID = s.UserID
    LEFT JOIN States st ON st.StateID = o.StateID
    WHERE s.UserID = pnUserID AND pcExtractType IN ('DEV', 'Both')
    GROUP BY st.StateCode, o.ProgramYearID, e.ColumnName
    UNION ALL
    SELECT 'RV', st.StateCode, CAST(o.ProgramYearID AS CHAR),
           CONCAT(m.CategoryAbbrv, '-', m.MeasureAbbrv, '-', k.Part), NULL, NULL,
           (SELECT MAX(c.ReportedValue) FROM LXRVCounts c WHERE c.UserID = m.UserID
             AND c.ItemCode = CONCAT(m.CategoryAbbrv, '-', m.MeasureAbbrv, '-', k.Part)),
           IF(k.Part = 'Num', m.Numerator, m.Denominator)
    FROM LXMetric m
    JOIN (SELECT 'Num' AS Part UNION ALL SELECT 'Den') k
    LEFT JOIN ReportingOptions o ON o.UserID = m.UserID
    LEFT JOIN States st ON st.StateID = o.StateID
    WHERE m.UserID = pnUserID AND pcExtractType IN ('RV', 'Both')
    ORDER BY ExtractType, ItemCode;
END //

DELIMITER ;
