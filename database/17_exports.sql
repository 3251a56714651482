-- Exports (issue 11): the tree nodes and menu items of the export jobs (EBSS export, e-submission,
-- performance groups, LX ETA 9002/VETS 200, WIASRD), and the procedures they run in the WIA and
-- LX user databases: spEBSSExport, spGetWIAXMLExtract/spGetLXXMLExtract,
-- spGetWIAParticipantExiter/spGetLXParticipantExiter, spGetWIAPerformanceGroups/
-- spGetLXPerformanceGroups, the LX report procedures (spExecReport, spExec9002BReport ...
-- spExecVetsCReport, spExec9002EReport; also read by the Crystal reports) and spWIASRDExport.
-- Metadata rows use IDs 1100-1149.

USE ZalleTiaData;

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
