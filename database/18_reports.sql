-- Reports: the report metadata in ZalleTiaData (which procedure and parameters each
-- report of TalleTia runs: spGetSPnParams; the user's type: spGetUserType), the "Reports" tree
-- nodes and report menu items that open frmReportViewer, the users' guide menu items, and the
-- WIA report procedures (RV and DEV summaries, ETA 9091 tables L-O, import errors) with the LX
-- import errors report. The LX 9002/VETS report procedures belong to the exports (17_exports.sql) and
-- are only named here. Re-runnable; explicit metadata IDs 1200-1249.

USE ZalleTiaData;

-- One row per report of an application: the report class name (MenuItems.ReportName, sent to
-- clsReports) and the procedure that gives its data set.
DROP TABLE IF EXISTS ReportParams;
DROP TABLE IF EXISTS Reports;
CREATE TABLE Reports (
    ReportID       INT PRIMARY KEY,
    ApplicationID  INT NOT NULL REFERENCES Applications (ApplicationID),
    ReportName     VARCHAR(100) NOT NULL,
    StoredProcName VARCHAR(100) NOT NULL,
    UNIQUE (ApplicationID, ReportName)
);

-- The procedure's parameters in the order they are added; ParameterName is one that
-- clsReports.getParamValue fills, ParamDataType one that getDataType maps (String, Int, Integer).
CREATE TABLE ReportParams (
    ReportID      INT NOT NULL REFERENCES Reports (ReportID),
    SortOrder     INT NOT NULL,
    ParameterName VARCHAR(100) NOT NULL,
    ParamDataType VARCHAR(20) NOT NULL,
    PRIMARY KEY (ReportID, SortOrder)
);

DELIMITER //

-- clsReports.fetchStoredProc: set 0 the report's StoredProcName, set 1 its parameters.
DROP PROCEDURE IF EXISTS spGetSPnParams //
CREATE PROCEDURE spGetSPnParams(IN pnApplicationID INT, IN pcRptName VARCHAR(100))
BEGIN
    SELECT r.StoredProcName FROM Reports r
    WHERE r.ApplicationID = pnApplicationID AND r.ReportName = pcRptName;

    SELECT p.ParameterName, p.ParamDataType FROM ReportParams p
    JOIN Reports r ON r.ReportID = p.ReportID
    WHERE r.ApplicationID = pnApplicationID AND r.ReportName = pcRptName
    ORDER BY p.SortOrder;
END //

-- clsReports.getUserType: the user's type as the user forms set it (1 wage user, 0 non-wage).
DROP PROCEDURE IF EXISTS spGetUserType //
CREATE PROCEDURE spGetUserType(IN UserID INT)
BEGIN
    SELECT u.IsWageUser AS UserType FROM Users u WHERE u.UserID = UserID;
END //

DELIMITER ;

INSERT INTO Reports (ReportID, ApplicationID, ReportName, StoredProcName)
SELECT r.ReportID, a.ApplicationID, r.ReportName, r.StoredProcName
FROM (SELECT 1200 AS ReportID, 'WIA' AS Abbrv, 'rptWIA_RVSummary_Adult' AS ReportName, 'spWIARVSummary' AS StoredProcName
      UNION ALL SELECT 1201, 'WIA', 'rptWIA_RVSummary_DW',         'spWIARVSummary'
      UNION ALL SELECT 1202, 'WIA', 'rptWIA_RVSummary_NEG',        'spWIARVSummary'
      UNION ALL SELECT 1203, 'WIA', 'rptWIA_DEVSummaryAnalytical', 'spWIAGetDEVRows'
      UNION ALL SELECT 1204, 'WIA', 'rptETA9091TableLCol5',        'spETA9091TableL'
      UNION ALL SELECT 1205, 'WIA', 'rptETA9091TableM',            'spETA9091TableM'
      UNION ALL SELECT 1206, 'WIA', 'rptETA9091TableN',            'spETA9091TableN'
      UNION ALL SELECT 1207, 'WIA', 'rptETA9091TableO',            'spETA9091TableO'
      UNION ALL SELECT 1208, 'WIA', 'rptImportErrors',             'spGetImportErrors'
      UNION ALL SELECT 1220, 'LX',  'rptLX9002ASummary',           'spExecReport'
      UNION ALL SELECT 1221, 'LX',  'rptLX9002BSummary',           'spExec9002BReport'
      UNION ALL SELECT 1222, 'LX',  'rptLX9002CSummary',           'spExec9002CReport'
      UNION ALL SELECT 1223, 'LX',  'rptVet200ADvop',              'spExecVetsAReport'
      UNION ALL SELECT 1224, 'LX',  'rptVet200BLver',              'spExecVetsBReport'
      UNION ALL SELECT 1225, 'LX',  'rptVet200CDvopLver',          'spExecVetsCReport'
      UNION ALL SELECT 1226, 'LX',  'rptImportErrors',             'spGetImportErrors') r
JOIN Applications a ON a.ApplicationAbbrv = r.Abbrv;

-- The RV and DEV summaries take the funding stream of the menu item; the DEV summary reuses the
-- worksheet rows of the DEV sample (spWIAGetDEVRows, 16_dev.sql; participant 0 = every sampled
-- participant, as frmExportWorksheet calls it). The LX 9002/VETS procedures (17_exports.sql) take the
-- parameters doLXExport gives them (ReportName, UserID, UserType).
INSERT INTO ReportParams (ReportID, SortOrder, ParameterName, ParamDataType)
SELECT r.ReportID, 1, '@psFundingStreamAbbrv', 'String' FROM Reports r WHERE r.ReportID BETWEEN 1200 AND 1203
UNION ALL SELECT 1203, 2, '@pnParticipantID', 'Int'
UNION ALL SELECT r.ReportID, 3, '@pnUserID', 'Int' FROM Reports r WHERE r.ReportID BETWEEN 1200 AND 1208
UNION ALL SELECT r.ReportID, 1, '@pnUserID', 'Int' FROM Reports r WHERE r.ReportID = 1226
UNION ALL SELECT r.ReportID, 1, '@ReportName', 'String' FROM Reports r WHERE r.ReportID BETWEEN 1220 AND 1225
UNION ALL SELECT r.ReportID, 2, '@UserID', 'Integer' FROM Reports r WHERE r.ReportID BETWEEN 1220 AND 1225
UNION ALL SELECT r.ReportID, 3, '@UserType', 'Integer' FROM Reports r WHERE r.ReportID BETWEEN 1220 AND 1225;

-- A "Reports" node under each application's root, whose menu lists the reports; the users'
-- guides go under the root's Help menu.
DELETE FROM MenuItems WHERE MenuID BETWEEN 1200 AND 1249 ORDER BY ParentMenuID IS NULL;
DELETE FROM TreeNodes WHERE NodeID BETWEEN 1200 AND 1249;

INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT n.NodeID, t.ApplicationID, t.NodeID, 'Reports', NULL, NULL, 5
FROM (SELECT 1200 AS NodeID, 'WIA' AS Abbrv UNION ALL SELECT 1201, 'LX') n
JOIN Applications a ON a.ApplicationAbbrv = n.Abbrv
JOIN TreeNodes t ON t.ApplicationID = a.ApplicationID AND t.ParentID IS NULL;

INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, ReportName, ViewerName, SortOrder)
SELECT 1200, ApplicationID, 1200, NULL, 'Re&ports', NULL, NULL, NULL, NULL, NULL, 1 FROM TreeNodes WHERE NodeID = 1200
UNION ALL SELECT 1220, ApplicationID, 1201, NULL, 'Re&ports', NULL, NULL, NULL, NULL, NULL, 1 FROM TreeNodes WHERE NodeID = 1201;

INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, ReportName, ViewerName, SortOrder)
SELECT i.MenuID, p.ApplicationID, p.NodeID, p.MenuID, i.MenuItem, 'displayMenuItemForm', 'frmReportViewer', 'REPORT', i.ReportName, 'frmReportViewer', i.MenuID
FROM (SELECT 1201 AS MenuID, 1200 AS ParentID, 'RV Summary Adult' AS MenuItem, 'rptWIA_RVSummary_Adult' AS ReportName
      UNION ALL SELECT 1202, 1200, 'RV Summary Dislocated Worker', 'rptWIA_RVSummary_DW'
      UNION ALL SELECT 1203, 1200, 'RV Summary NEG',               'rptWIA_RVSummary_NEG'
      UNION ALL SELECT 1204, 1200, 'DEV Summary Adult',            'rptWIA_DEVSummaryAnalytical'
      UNION ALL SELECT 1205, 1200, 'DEV Summary Dislocated Worker','rptWIA_DEVSummaryAnalytical'
      UNION ALL SELECT 1206, 1200, 'DEV Summary NEG',              'rptWIA_DEVSummaryAnalytical'
      UNION ALL SELECT 1207, 1200, 'DEV Summary Older Youth',      'rptWIA_DEVSummaryAnalytical'
      UNION ALL SELECT 1208, 1200, 'DEV Summary Younger Youth',    'rptWIA_DEVSummaryAnalytical'
      UNION ALL SELECT 1209, 1200, 'ETA 9091 Table L',             'rptETA9091TableLCol5'
      UNION ALL SELECT 1210, 1200, 'ETA 9091 Table M',             'rptETA9091TableM'
      UNION ALL SELECT 1211, 1200, 'ETA 9091 Table N',             'rptETA9091TableN'
      UNION ALL SELECT 1212, 1200, 'ETA 9091 Table O',             'rptETA9091TableO'
      UNION ALL SELECT 1213, 1200, 'Import Errors',                'rptImportErrors'
      UNION ALL SELECT 1221, 1220, 'ETA 9002 A Summary',           'rptLX9002ASummary'
      UNION ALL SELECT 1222, 1220, 'ETA 9002 B Summary',           'rptLX9002BSummary'
      UNION ALL SELECT 1223, 1220, 'ETA 9002 C Summary',           'rptLX9002CSummary'
      UNION ALL SELECT 1224, 1220, 'VETS 200 A DVOP',              'rptVet200ADvop'
      UNION ALL SELECT 1225, 1220, 'VETS 200 B LVER',              'rptVet200BLver'
      UNION ALL SELECT 1226, 1220, 'VETS 200 C DVOP and LVER',     'rptVet200CDvopLver'
      UNION ALL SELECT 1227, 1220, 'Import Errors',                'rptImportErrors') i
JOIN MenuItems p ON p.MenuID = i.ParentID;

-- doDRVSDocument takes the upper-cased text as it is, so these carry no & mnemonic.
INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, SortOrder)
SELECT g.MenuID, m.ApplicationID, m.NodeID, m.MenuID, g.MenuItem, 'doDRVSDocument', 5
FROM (SELECT 1240 AS MenuID, 'WIA' AS Abbrv, 'WIA Users Guide' AS MenuItem UNION ALL SELECT 1241, 'LX', 'LX Users Guide') g
JOIN Applications a ON a.ApplicationAbbrv = g.Abbrv
JOIN TreeNodes t ON t.ApplicationID = a.ApplicationID AND t.ParentID IS NULL
JOIN MenuItems m ON m.NodeID = t.NodeID AND m.ParentMenuID IS NULL AND m.MenuItem = '&Help';

-- Report procedures (WIADB Instance / LXDB Instance), each for the user that runs it.

USE WIAData;

DELIMITER //

-- RV summary of one funding stream: each measure's reported numerator and denominator (the
-- counts file: the annual 9091 one when loaded, else the quarterly 9090 one; item codes
-- <stream>-<measure>-Num/-Den) beside the values validated from the imported records (WIAMetric).
-- Rates are per cent; average earnings (AE) are dollars.
DROP PROCEDURE IF EXISTS spWIARVSummary //
CREATE PROCEDURE spWIARVSummary(IN psFundingStreamAbbrv VARCHAR(10), IN pnUserID INT)
BEGIN
    DECLARE vLayout INT;
    SELECT MIN(FileRecordLayoutTypeID) INTO vLayout FROM WIARVCounts WHERE UserID = pnUserID;

    SELECT x.FundingStreamAbbrv, x.MeasureAbbrv, x.MeasureName, x.ReportedNumerator, x.ReportedDenominator, x.ReportedValue,
           x.ValidatedNumerator, x.ValidatedDenominator, x.ValidatedValue,
           ROUND(100 * (x.ReportedValue - x.ValidatedValue) / NULLIF(x.ValidatedValue, 0), 2) AS PercentError
    FROM (SELECT m.FundingStreamAbbrv, m.MeasureAbbrv, m.MeasureName,
                 rn.ReportedValue AS ReportedNumerator, rd.ReportedValue AS ReportedDenominator,
                 ROUND(IF(m.MeasureAbbrv = 'AE', 1, 100) * rn.ReportedValue / NULLIF(rd.ReportedValue, 0), 2) AS ReportedValue,
                 m.Numerator AS ValidatedNumerator, m.Denominator AS ValidatedDenominator, m.Result AS ValidatedValue,
                 (SELECT MIN(d.SortOrder) FROM WIAPerfGroupDef d
                  WHERE d.FundingStreamAbbrv = m.FundingStreamAbbrv AND d.MeasureAbbrv = m.MeasureAbbrv) AS SortOrder
          FROM WIAMetric m
          LEFT JOIN WIARVCounts rn ON rn.UserID = m.UserID AND rn.FileRecordLayoutTypeID = vLayout
               AND rn.ItemCode = CONCAT(m.FundingStreamAbbrv, '-', m.MeasureAbbrv, '-Num')
          LEFT JOIN WIARVCounts rd ON rd.UserID = m.UserID AND rd.FileRecordLayoutTypeID = vLayout
               AND rd.ItemCode = CONCAT(m.FundingStreamAbbrv, '-', m.MeasureAbbrv, '-Den')
          WHERE m.UserID = pnUserID AND m.FundingStreamAbbrv = psFundingStreamAbbrv) x
    ORDER BY x.SortOrder, x.MeasureAbbrv;
END //

-- ETA 9091 Table L, column 5: of those who exited after training (the credential rate cohort,
-- all older youth), how many entered unsubsidized employment (wages in the 1st quarter after exit).
DROP PROCEDURE IF EXISTS spETA9091TableL //
CREATE PROCEDURE spETA9091TableL(IN pnUserID INT)
BEGIN
    SELECT f.FundingStreamName AS Program, COUNT(p.ParticipantID) AS CompletedTraining,
           COALESCE(SUM(p.WagesQ1 > 0), 0) AS EnteredEmployment,
           ROUND(100 * SUM(p.WagesQ1 > 0) / NULLIF(COUNT(p.ParticipantID), 0), 1) AS EntryRelatedToTrainingRate
    FROM FundingStream f
    LEFT JOIN WIAPerfGroup g ON g.UserID = pnUserID
         AND g.GroupID IN (CONCAT(f.FundingStreamAbbrv, '-CR-1'), CONCAT(f.FundingStreamAbbrv, '-CR-2'))
    LEFT JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID
    WHERE f.FundingStreamAbbrv IN ('Adult', 'DW', 'OY')
    GROUP BY f.FundingStreamID, f.FundingStreamName
    ORDER BY f.FundingStreamID;
END //

-- ETA 9091 Table M, participation levels: participants served and exiters of each funding stream,
-- then all youth together.
DROP PROCEDURE IF EXISTS spETA9091TableM //
CREATE PROCEDURE spETA9091TableM(IN pnUserID INT)
BEGIN
    SELECT x.Program, x.TotalParticipantsServed, x.TotalExiters FROM (
        SELECT f.FundingStreamID AS SortOrder, f.FundingStreamName AS Program,
               COUNT(p.ParticipantID) AS TotalParticipantsServed, COALESCE(SUM(p.ExitDate IS NOT NULL), 0) AS TotalExiters
        FROM FundingStream f
        LEFT JOIN WIAParticipant p ON p.UserID = pnUserID AND p.FundingStreamAbbrv = f.FundingStreamAbbrv
        GROUP BY f.FundingStreamID, f.FundingStreamName
        UNION ALL
        SELECT 99, 'Total Youth', COUNT(*), COALESCE(SUM(ExitDate IS NOT NULL), 0)
        FROM WIAParticipant WHERE UserID = pnUserID AND FundingStreamAbbrv IN ('OY', 'YY')) x
    ORDER BY x.SortOrder;
END //

-- ETA 9091 Table N, cost of program activities: each funding stream's federal spending (item
-- <stream>-Spending of the annual counts file), its participants served and the cost of each, then
-- the total.
DROP PROCEDURE IF EXISTS spETA9091TableN //
CREATE PROCEDURE spETA9091TableN(IN pnUserID INT)
BEGIN
    SELECT x.ProgramActivity, x.TotalFederalSpending, x.ParticipantsServed,
           ROUND(x.TotalFederalSpending / NULLIF(x.ParticipantsServed, 0), 2) AS CostPerParticipant
    FROM (SELECT f.FundingStreamID AS SortOrder, f.FundingStreamName AS ProgramActivity,
                 (SELECT c.ReportedValue FROM WIARVCounts c WHERE c.UserID = pnUserID AND c.FileRecordLayoutTypeID = 602
                  AND c.ItemCode = CONCAT(f.FundingStreamAbbrv, '-Spending')) AS TotalFederalSpending,
                 (SELECT COUNT(*) FROM WIAParticipant p WHERE p.UserID = pnUserID
                  AND p.FundingStreamAbbrv = f.FundingStreamAbbrv) AS ParticipantsServed
          FROM FundingStream f
          UNION ALL
          SELECT 99, 'Total',
                 (SELECT SUM(c.ReportedValue) FROM WIARVCounts c WHERE c.UserID = pnUserID AND c.FileRecordLayoutTypeID = 602
                  AND c.ItemCode LIKE '%-Spending'),
                 (SELECT COUNT(*) FROM WIAParticipant p WHERE p.UserID = pnUserID)) x
    ORDER BY x.SortOrder;
END //

-- ETA 9091 Table O, local performance: each local area's Table O values (imported, typed and
-- calculated), as frmNegVal holds them.
DROP PROCEDURE IF EXISTS spETA9091TableO //
CREATE PROCEDURE spETA9091TableO(IN pnUserID INT)
BEGIN
    SELECT t.* FROM TableO t WHERE t.UserID = pnUserID ORDER BY t.LocalAreaName, t.LocalAreaID;
END //

-- Import errors: the rows and reasons of the user's last check of each file layout.
DROP PROCEDURE IF EXISTS spGetImportErrors //
CREATE PROCEDURE spGetImportErrors(IN pnUserID INT)
BEGIN
    SELECT l.CodeName AS FileType, e.ObsNumber, e.RecordIdentifier, e.ColumnName, e.ColumnValue,
           e.ErrorType, e.ErrorMessage, e.ImportDate
    FROM ImportErrors e
    LEFT JOIN WIALXSystem.FileRecordLayoutTypes l ON l.CodeID = e.FileRecordLayoutTypeID
    WHERE e.UserID = pnUserID
    ORDER BY e.FileRecordLayoutTypeID, e.ObsNumber, e.ImportErrorID;
END //

DELIMITER ;

USE LXData;

DELIMITER //

-- Import errors, as in WIAData.
DROP PROCEDURE IF EXISTS spGetImportErrors //
CREATE PROCEDURE spGetImportErrors(IN pnUserID INT)
BEGIN
    SELECT l.CodeName AS FileType, e.ObsNumber, e.RecordIdentifier, e.ColumnName, e.ColumnValue,
           e.ErrorType, e.ErrorMessage, e.ImportDate
    FROM ImportErrors e
    LEFT JOIN WIALXSystem.FileRecordLayoutTypes l ON l.CodeID = e.FileRecordLayoutTypeID
    WHERE e.UserID = pnUserID
    ORDER BY e.FileRecordLayoutTypeID, e.ObsNumber, e.ImportErrorID;
END //

DELIMITER ;
