-- Reports (issue 12): the report metadata in ZalleTiaData (which procedure and parameters each
-- report of TalleTia runs: spGetSPnParams; the user's type: spGetUserType), the "Reports" tree
-- nodes and report menu items that open frmReportViewer, the users' guide menu items, and the
-- WIA report procedures (RV and DEV summaries, ETA 9091 tables L-O, import errors) with the LX
-- import errors report. The LX 9002/VETS report procedures belong to the exports (issue 11) and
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
      UNION ALL SELECT 1203, 'WIA', 'rptWIA_DEVSummaryAnalytical', 'spWIADEVSummaryAnalytical'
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

-- The WIA procedures read the funding stream of the menu item and the user; the LX 9002/VETS
-- procedures take the parameters doLXExport gives them (ReportName, UserID, UserType).
INSERT INTO ReportParams (ReportID, SortOrder, ParameterName, ParamDataType)
SELECT r.ReportID, 1, '@psFundingStreamAbbrv', 'String' FROM Reports r WHERE r.ReportID IN (1200, 1201, 1202, 1203)
UNION ALL SELECT r.ReportID, 2, '@pnUserID', 'Int' FROM Reports r WHERE r.ReportID IN (1200, 1201, 1202, 1203)
UNION ALL SELECT r.ReportID, 1, '@pnUserID', 'Int' FROM Reports r WHERE r.ReportID IN (1204, 1205, 1206, 1207)
UNION ALL SELECT r.ReportID, 1, '@pcApplicationAbbrv', 'String' FROM Reports r WHERE r.ReportID IN (1208, 1226)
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
