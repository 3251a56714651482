-- ZalleTiaData: the metadata database. Applications, roles and users (logon), the tree
-- nodes and menu items of each application's main window, and which form, report or
-- MenuItemProcs method each node or menu item opens. Schema, procedures and seed data.
-- Menu items and tree nodes with RoleID NULL are shown to every role.

DROP DATABASE IF EXISTS ZalleTiaData;
CREATE DATABASE ZalleTiaData CHARACTER SET utf8mb4;
USE ZalleTiaData;

CREATE TABLE Applications (
    ApplicationID    INT PRIMARY KEY,
    ApplicationAbbrv VARCHAR(10) NOT NULL UNIQUE,
    ApplicationName  VARCHAR(100) NOT NULL           -- the main window's title
);

CREATE TABLE Roles (
    RoleID   INT PRIMARY KEY,
    RoleName VARCHAR(50) NOT NULL UNIQUE
);

CREATE TABLE Users (
    UserID        INT AUTO_INCREMENT PRIMARY KEY,
    UserName      VARCHAR(50) NOT NULL UNIQUE,       -- the login id
    Password      VARCHAR(100) NOT NULL,             -- as MileVex.Security.Encrypt gives it
    Name          VARCHAR(100),
    EmailAddress  VARCHAR(100),
    ApplicationID INT NOT NULL REFERENCES Applications (ApplicationID),
    RoleID        INT NOT NULL REFERENCES Roles (RoleID),
    IsWageUser    INT NOT NULL DEFAULT 0
);

-- One tree per application; the root has ParentID NULL.
-- FormName/FormType: the class opened when the node is clicked (FORM: MileVex, REPORT: TalleTia).
CREATE TABLE TreeNodes (
    NodeID        INT AUTO_INCREMENT PRIMARY KEY,
    ApplicationID INT NOT NULL REFERENCES Applications (ApplicationID),
    ParentID      INT NULL REFERENCES TreeNodes (NodeID),
    NodeName      VARCHAR(100) NOT NULL,
    FormName      VARCHAR(100) NULL,
    FormType      VARCHAR(10) NULL,
    RoleID        INT NULL,
    SortOrder     INT NOT NULL DEFAULT 0
);

-- Menu items belong to a tree node: the root's items make the main menu bar, another node's
-- items follow them while that node is selected. Top items have ParentMenuID NULL.
-- ProcName: the MenuItemProcs method the item runs (displayMenuItemForm opens FormName/FormType;
-- for FormType REPORT, ReportName/ViewerName name the report). Exit needs no ProcName: frmMain
-- handles "E&XIT" by its text.
CREATE TABLE MenuItems (
    MenuID        INT AUTO_INCREMENT PRIMARY KEY,
    ApplicationID INT NOT NULL REFERENCES Applications (ApplicationID),
    NodeID        INT NOT NULL REFERENCES TreeNodes (NodeID),
    ParentMenuID  INT NULL REFERENCES MenuItems (MenuID),
    MenuItem      VARCHAR(100) NOT NULL,             -- the text shown, with its & mnemonic
    Active        INT NOT NULL DEFAULT 1,
    RoleID        INT NULL,
    ProcName      VARCHAR(100) NULL,
    FormName      VARCHAR(100) NULL,
    FormType      VARCHAR(10) NULL,
    ReportName    VARCHAR(100) NULL,
    ViewerName    VARCHAR(100) NULL,
    SortOrder     INT NOT NULL DEFAULT 0
);

DELIMITER //

-- frmLogon: the user whose login id and encrypted password match; no rows when none does.
CREATE PROCEDURE spGetApplicationUser(IN pcUserName VARCHAR(50), IN pcPassword VARCHAR(100))
BEGIN
    SELECT u.UserID, u.ApplicationID, u.RoleID, a.ApplicationAbbrv, a.ApplicationName, r.RoleName
    FROM Users u
    JOIN Applications a ON a.ApplicationID = u.ApplicationID
    JOIN Roles r ON r.RoleID = u.RoleID
    WHERE u.UserName = pcUserName AND u.Password = pcPassword;
END //

-- frmMain.getRootNode: the application's root node id (column 0).
CREATE PROCEDURE spGetRootNode(IN pnApplicationID INT)
BEGIN
    SELECT t.NodeID FROM TreeNodes t
    WHERE t.ApplicationID = pnApplicationID AND t.ParentID IS NULL;
END //

-- frmMain.BuildTree: result set 0 the root node, result set 1 the other nodes the role sees.
CREATE PROCEDURE spGetTreeNodes(IN pnApplicationID INT, IN RoleID INT)
BEGIN
    SELECT t.NodeID, t.NodeName, t.ParentID FROM TreeNodes t
    WHERE t.ApplicationID = pnApplicationID AND t.ParentID IS NULL;

    SELECT t.NodeID, t.NodeName, t.ParentID FROM TreeNodes t
    WHERE t.ApplicationID = pnApplicationID AND t.ParentID IS NOT NULL
      AND (t.RoleID IS NULL OR t.RoleID = RoleID)
    ORDER BY t.SortOrder, t.NodeID;
END //

-- frmMain.BuildMenus: the node's menu items the role sees; set 0 top items, set 1 sub-items.
CREATE PROCEDURE spGetMenuItems(IN pnselectedNodeID INT, IN RoleID INT)
BEGIN
    SELECT m.MenuID, m.MenuItem, m.ParentMenuID, m.Active FROM MenuItems m
    WHERE m.NodeID = pnselectedNodeID AND m.ParentMenuID IS NULL
      AND (m.RoleID IS NULL OR m.RoleID = RoleID)
    ORDER BY m.SortOrder, m.MenuID;

    SELECT m.MenuID, m.MenuItem, m.ParentMenuID, m.Active FROM MenuItems m
    WHERE m.NodeID = pnselectedNodeID AND m.ParentMenuID IS NOT NULL
      AND (m.RoleID IS NULL OR m.RoleID = RoleID)
    ORDER BY m.SortOrder, m.MenuID;
END //

-- frmMain.OpenSelectedForm: the form linked to a node; no rows when it has none.
CREATE PROCEDURE spGetSelectedForm(IN pnSelectedNode INT)
BEGIN
    SELECT t.FormName, t.FormType FROM TreeNodes t
    WHERE t.NodeID = pnSelectedNode AND t.FormName IS NOT NULL;
END //

-- frmMain.menuItemHandler: the MenuItemProcs method of a menu item, by its upper-cased text.
CREATE PROCEDURE spGetSelMenuProc(IN pnSelectedMenuItem VARCHAR(100), IN pnApplicationID INT)
BEGIN
    SELECT DISTINCT m.ProcName FROM MenuItems m
    WHERE UPPER(m.MenuItem) = UPPER(pnSelectedMenuItem) AND m.ApplicationID = pnApplicationID
      AND m.ProcName IS NOT NULL;
END //

-- MenuItemProcs.displayMenuItemForm: the form a menu item opens.
CREATE PROCEDURE spGetSelMenuForm(IN pnSelectedMenuItem VARCHAR(100), IN pnApplicationID INT)
BEGIN
    SELECT m.FormName, m.FormType FROM MenuItems m
    WHERE UPPER(m.MenuItem) = UPPER(pnSelectedMenuItem) AND m.ApplicationID = pnApplicationID
      AND m.FormName IS NOT NULL;
END //

-- MenuItemProcs.loadReport: the report and viewer a report menu item opens.
CREATE PROCEDURE spGetSelMenuReport(IN pcSelectedMenuItem VARCHAR(100), IN pnApplicationID INT)
BEGIN
    SELECT m.ReportName, m.ViewerName FROM MenuItems m
    WHERE UPPER(m.MenuItem) = UPPER(pcSelectedMenuItem) AND m.ApplicationID = pnApplicationID
      AND m.ReportName IS NOT NULL;
END //

DELIMITER ;

-- Seed data ---------------------------------------------------------------------------------

INSERT INTO Applications (ApplicationID, ApplicationAbbrv, ApplicationName) VALUES
    (1, 'WIA', 'WIA Data Reporting and Validation'),
    (2, 'LX',  'LX Data Reporting and Validation');

INSERT INTO Roles (RoleID, RoleName) VALUES
    (1, 'Administrator'),
    (2, 'User');

-- wiauser / wia2026 and lxuser / lx2026
INSERT INTO Users (UserID, UserName, Password, Name, EmailAddress, ApplicationID, RoleID, IsWageUser) VALUES
    (1, 'wiauser', '3F-67-9D-72-DD-BE-7D-19-11-D3-D8-AE-09-86-1E-DA', 'WIA User', 'wiauser@localhost', 1, 1, 0),
    (2, 'lxuser',  '08-F5-BC-FA-78-64-8F-78-ED-92-00-68-14-2D-4E-5A', 'LX User',  'lxuser@localhost',  2, 1, 0);

-- WIA nodes 100-199, LX nodes 200-299.
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder) VALUES
    (100, 1, NULL, 'WIA',             'DefaultForm',       'FORM', 0),
    (101, 1, 100,  'Import',          'frmImport',         'FORM', 1),
    (102, 1, 100,  'Set Parameters',  'frmSetParams',      'FORM', 2),
    (103, 1, 100,  'Tools',           NULL,                NULL,   9),
    (104, 1, 103,  'Comments',        'frmComments',       'FORM', 1),
    (105, 1, 103,  'Change Password', 'frmChangePassword', 'FORM', 2),
    (106, 1, 103,  'About',           'frmAbout',          'FORM', 3),
    (200, 2, NULL, 'LX',              'DefaultForm',       'FORM', 0),
    (201, 2, 200,  'Import',          'frmImport',         'FORM', 1),
    (202, 2, 200,  'Report Options',  'frmLXRepOptions',   'FORM', 2),
    (203, 2, 200,  'Tools',           NULL,                NULL,   9),
    (204, 2, 203,  'Comments',        'frmComments',       'FORM', 1),
    (205, 2, 203,  'Change Password', 'frmChangePassword', 'FORM', 2),
    (206, 2, 203,  'About',           'frmAbout',          'FORM', 3);

-- WIA menus 100-199, LX menus 200-299. Root-node menus first, then node menus.
INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder) VALUES
    (100, 1, 100, NULL, '&File',            NULL,                  NULL,           NULL,   1),
    (101, 1, 100, 100,  'E&xit',            NULL,                  NULL,           NULL,   1),
    (110, 1, 100, NULL, '&Database',        NULL,                  NULL,           NULL,   2),
    (111, 1, 100, 110,  '&New DB',          'doNewDB',             NULL,           NULL,   1),
    (112, 1, 100, 110,  '&Save DB',         'doSaveDB',            NULL,           NULL,   2),
    (113, 1, 100, 110,  '&Open DB',         'doOpenDB',            NULL,           NULL,   3),
    (114, 1, 100, 110,  '&Link to Server',  'doLinkToServer',      NULL,           NULL,   4),
    (120, 1, 100, NULL, '&Help',            NULL,                  NULL,           NULL,   9),
    (121, 1, 100, 120,  '&About',           'displayMenuItemForm', 'frmAbout',     'FORM', 1),
    (130, 1, 101, NULL, '&Import',          NULL,                  NULL,           NULL,   1),
    (131, 1, 101, 130,  '&Import File',     'displayMenuItemForm', 'frmImport',    'FORM', 1),
    (140, 1, 102, NULL, '&Parameters',      NULL,                  NULL,           NULL,   1),
    (141, 1, 102, 140,  '&Set Parameters',  'displayMenuItemForm', 'frmSetParams', 'FORM', 1),
    (200, 2, 200, NULL, '&File',            NULL,                  NULL,           NULL,   1),
    (201, 2, 200, 200,  'E&xit',            NULL,                  NULL,           NULL,   1),
    (210, 2, 200, NULL, '&Database',        NULL,                  NULL,           NULL,   2),
    (211, 2, 200, 210,  '&New DB',          'doNewDB',             NULL,           NULL,   1),
    (212, 2, 200, 210,  '&Save DB',         'doSaveDB',            NULL,           NULL,   2),
    (213, 2, 200, 210,  '&Open DB',         'doOpenDB',            NULL,           NULL,   3),
    (214, 2, 200, 210,  '&Link to Server',  'doLinkToServer',      NULL,           NULL,   4),
    (220, 2, 200, NULL, '&Help',            NULL,                  NULL,           NULL,   9),
    (221, 2, 200, 220,  '&About',           'displayMenuItemForm', 'frmAbout',     'FORM', 1),
    (230, 2, 201, NULL, '&Import',          NULL,                  NULL,           NULL,   1),
    (231, 2, 201, 230,  '&Import File',     'displayMenuItemForm', 'frmImport',    'FORM', 1),
    (240, 2, 202, NULL, '&Reports',         NULL,                  NULL,           NULL,   1),
    (241, 2, 202, 240,  '&Report Options',  'displayMenuItemForm', 'frmLXRepOptions', 'FORM', 1);
