-- Users, passwords and comments: the procedures behind frmAddUser, frmChangeUserDet
-- and frmChangePassword (ZalleTiaData users, WIALXSystem database access), spGetAuthDB
-- (WIALXSystem), the comment types and users' comments of frmComments (WIAData and LXData), and
-- the Tools tree nodes that open frmAddUser and frmChangeUserDet (Administrators only).

USE WIALXSystem;
DELIMITER //

-- frmAddUser.populateDatabases: the application's databases the (administrator) user may use,
-- which are the ones that can be given to another user.
DROP PROCEDURE IF EXISTS spGetAuthDB //
CREATE PROCEDURE spGetAuthDB(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10))
BEGIN
    SELECT d.DBNamesID, d.DBUserName FROM UserDBs u
    JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv
    ORDER BY d.DBUserName;
END //

DELIMITER ;
USE ZalleTiaData;
DELIMITER //

-- frmAddUser: the roles a user can be given.
DROP PROCEDURE IF EXISTS spGetRoles //
CREATE PROCEDURE spGetRoles()
BEGIN
    SELECT RoleID, RoleName FROM Roles ORDER BY RoleName;
END //

-- Shared check of spAddUser/spUpdateUser: the message refusing the change, NULL when allowed.
-- The acting user must be an Administrator; the active database one of the authorized ones.
DROP FUNCTION IF EXISTS fnUserChangeRefused //
CREATE FUNCTION fnUserChangeRefused(nAdminUserID INT, lstAuthDBs VARCHAR(1000), nActiveDBID INT)
RETURNS VARCHAR(200) READS SQL DATA
BEGIN
    IF NOT EXISTS (SELECT 1 FROM Users u JOIN Roles r ON r.RoleID = u.RoleID
                   WHERE u.UserID = nAdminUserID AND r.RoleName = 'Administrator') THEN
        RETURN 'Only an Administrator can add or change users.';
    END IF;
    IF FIND_IN_SET(nActiveDBID, REPLACE(lstAuthDBs, ';', ',')) = 0 THEN
        RETURN 'The active database must be one of the authorized databases.';
    END IF;
    RETURN NULL;
END //

-- Gives the user the databases in lstAuthDBs ("3;7"), nActiveDBID active, in place of those
-- of the application he had.
DROP PROCEDURE IF EXISTS spSetUserDBs //
CREATE PROCEDURE spSetUserDBs(IN nUserID INT, IN nApplicationID INT, IN lstAuthDBs VARCHAR(1000), IN nActiveDBID INT)
BEGIN
    DELETE u FROM WIALXSystem.UserDBs u
    JOIN WIALXSystem.DBNames d ON d.DBNamesID = u.DBNamesID
    JOIN Applications a ON a.ApplicationAbbrv = d.ApplicationAbbrv
    WHERE u.UserID = nUserID AND a.ApplicationID = nApplicationID;

    INSERT INTO WIALXSystem.UserDBs (UserID, DBNamesID, IsActive)
    SELECT nUserID, d.DBNamesID, d.DBNamesID = nActiveDBID FROM WIALXSystem.DBNames d
    JOIN Applications a ON a.ApplicationAbbrv = d.ApplicationAbbrv
    WHERE a.ApplicationID = nApplicationID AND FIND_IN_SET(d.DBNamesID, REPLACE(lstAuthDBs, ';', ',')) > 0;
END //

-- frmAddUser.addUser: adds the user with his databases; a login id already taken is refused.
DROP PROCEDURE IF EXISTS spAddUser //
CREATE PROCEDURE spAddUser(IN UserName VARCHAR(50), IN Password VARCHAR(100), IN Name VARCHAR(100),
    IN EmailAddress VARCHAR(100), IN ApplicationID INT, IN RoleID INT, IN isWageUser INT,
    IN lstAuthDBs VARCHAR(1000), IN nActiveDBID INT, IN nAdminUserID INT,
    OUT cErrorMsg VARCHAR(1000), OUT blnSuccess INT)
BEGIN
    SET blnSuccess = 0;
    SET cErrorMsg = fnUserChangeRefused(nAdminUserID, lstAuthDBs, nActiveDBID);
    IF cErrorMsg IS NULL AND EXISTS (SELECT 1 FROM Users u WHERE u.UserName = UserName) THEN
        SET cErrorMsg = CONCAT('User cannot be added. The Login ID ''', UserName, ''' is already taken.');
    END IF;
    IF cErrorMsg IS NULL THEN
        INSERT INTO Users (UserName, Password, Name, EmailAddress, ApplicationID, RoleID, IsWageUser)
        VALUES (UserName, Password, Name, EmailAddress, ApplicationID, RoleID, isWageUser);
        CALL spSetUserDBs(LAST_INSERT_ID(), ApplicationID, lstAuthDBs, nActiveDBID);
        SET cErrorMsg = CONCAT('User ''', UserName, ''' added successfully.');
        SET blnSuccess = 1;
    END IF;
END //

-- frmChangePassword: changes the user's password when the old one matches.
DROP PROCEDURE IF EXISTS spUpdatePassword //
CREATE PROCEDURE spUpdatePassword(IN nUserID INT, IN cOldPassword VARCHAR(100), IN cNewPassword VARCHAR(100),
    OUT cMessage VARCHAR(500))
BEGIN
    IF EXISTS (SELECT 1 FROM Users WHERE UserID = nUserID AND Password = cOldPassword) THEN
        UPDATE Users SET Password = cNewPassword WHERE UserID = nUserID;
        SET cMessage = 'Your password has been changed.';
    ELSE
        SET cMessage = 'The old password is not correct. The password has not been changed.';
    END IF;
END //

-- frmChangeUserDet: the users of the administrator's application.
DROP PROCEDURE IF EXISTS spGetUserNames //
CREATE PROCEDURE spGetUserNames(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10))
BEGIN
    SELECT u.UserID, u.UserName FROM Users u
    JOIN Applications a ON a.ApplicationID = u.ApplicationID
    WHERE a.ApplicationAbbrv = cApplicationAbbrv
      AND u.ApplicationID = (SELECT ApplicationID FROM Users WHERE UserID = nUserID)
    ORDER BY u.UserName;
END //

-- frmChangeUserDet.getUserDetails: 0 the user with his active database, 1 the roles, 2 his
-- databases, 3 the databases the administrator can give.
DROP PROCEDURE IF EXISTS spGetUserDetails //
CREATE PROCEDURE spGetUserDetails(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10), IN nAdminUserID INT)
BEGIN
    SELECT u.UserID, u.UserName, u.Name, COALESCE(u.EmailAddress, '') AS EmailAddress, u.IsWageUser, u.RoleID,
           d.DBNamesID, d.DBUserName
    FROM Users u
    LEFT JOIN (WIALXSystem.UserDBs ud JOIN WIALXSystem.DBNames d
               ON d.DBNamesID = ud.DBNamesID AND d.ApplicationAbbrv = cApplicationAbbrv)
           ON ud.UserID = u.UserID AND ud.IsActive = 1
    WHERE u.UserID = nUserID;

    SELECT RoleID, RoleName FROM Roles ORDER BY RoleName;

    SELECT d.DBNamesID, d.DBUserName FROM WIALXSystem.UserDBs ud
    JOIN WIALXSystem.DBNames d ON d.DBNamesID = ud.DBNamesID
    WHERE ud.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv;

    SELECT d.DBNamesID, d.DBUserName FROM WIALXSystem.UserDBs ud
    JOIN WIALXSystem.DBNames d ON d.DBNamesID = ud.DBNamesID
    WHERE ud.UserID = nAdminUserID AND d.ApplicationAbbrv = cApplicationAbbrv
    ORDER BY d.DBUserName;
END //

-- frmChangeUserDet.updateUser: stores the user's details and databases.
DROP PROCEDURE IF EXISTS spUpdateUser //
CREATE PROCEDURE spUpdateUser(IN UserID INT, IN Name VARCHAR(100), IN EmailAddress VARCHAR(100),
    IN ApplicationID INT, IN RoleID INT, IN isWageUser INT, IN lstAuthDBs VARCHAR(1000),
    IN nActiveDBID INT, IN nAdminUserID INT, OUT cErrorMsg VARCHAR(1000), OUT blnSuccess INT)
BEGIN
    SET blnSuccess = 0;
    SET cErrorMsg = fnUserChangeRefused(nAdminUserID, lstAuthDBs, nActiveDBID);
    IF cErrorMsg IS NULL AND NOT EXISTS (SELECT 1 FROM Users u WHERE u.UserID = UserID AND u.ApplicationID = ApplicationID) THEN
        SET cErrorMsg = 'User details cannot be modified. The user does not exist.';
    END IF;
    IF cErrorMsg IS NULL THEN
        UPDATE Users u SET u.Name = Name, u.EmailAddress = EmailAddress, u.RoleID = RoleID, u.IsWageUser = isWageUser
        WHERE u.UserID = UserID;
        CALL spSetUserDBs(UserID, ApplicationID, lstAuthDBs, nActiveDBID);
        SET cErrorMsg = 'User details updated successfully.';
        SET blnSuccess = 1;
    END IF;
END //

DELIMITER ;

-- Tools > Add User and Tools > Change User Details, for Administrators of both applications
-- (NodeIDs 500-503: explicit, so that no other file's explicit IDs clash with them).
DELETE FROM TreeNodes WHERE FormName IN ('frmAddUser', 'frmChangeUserDet');
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, RoleID, SortOrder)
SELECT n.NodeID, a.ApplicationID, t.NodeID, n.NodeName, n.FormName, 'FORM', r.RoleID, n.SortOrder
FROM (SELECT 500 AS NodeID, 'WIA' AS Abbrv, 'Add User' AS NodeName, 'frmAddUser' AS FormName, 4 AS SortOrder
      UNION ALL SELECT 501, 'WIA', 'Change User Details', 'frmChangeUserDet', 5
      UNION ALL SELECT 502, 'LX', 'Add User', 'frmAddUser', 4
      UNION ALL SELECT 503, 'LX', 'Change User Details', 'frmChangeUserDet', 5) n
JOIN Applications a ON a.ApplicationAbbrv = n.Abbrv
JOIN TreeNodes root ON root.ApplicationID = a.ApplicationID AND root.ParentID IS NULL
JOIN TreeNodes t ON t.ParentID = root.NodeID AND t.NodeName = 'Tools'
JOIN Roles r ON r.RoleName = 'Administrator';

-- Comments: the comment types of each application and each user's comment for a type, kept
-- in the user databases (WIAData and LXData).
CREATE TABLE IF NOT EXISTS WIAData.CommentTypes (
    CodeID     INT PRIMARY KEY,
    ApplAbbrv  VARCHAR(10) NOT NULL,
    CodeAbbrv  VARCHAR(50) NOT NULL,
    UNIQUE (ApplAbbrv, CodeAbbrv)
);
CREATE TABLE IF NOT EXISTS WIAData.Comments (
    UserID     INT NOT NULL,
    ApplAbbrv  VARCHAR(10) NOT NULL,
    CodeAbbrv  VARCHAR(50) NOT NULL,
    Comment    TEXT,
    PRIMARY KEY (UserID, ApplAbbrv, CodeAbbrv)
);
CREATE TABLE IF NOT EXISTS LXData.CommentTypes LIKE WIAData.CommentTypes;
CREATE TABLE IF NOT EXISTS LXData.Comments LIKE WIAData.Comments;

INSERT IGNORE INTO WIAData.CommentTypes (CodeID, ApplAbbrv, CodeAbbrv) VALUES
    (1, 'WIA', 'Adult'), (2, 'WIA', 'Dislocated Worker'), (3, 'WIA', 'Youth'), (4, 'WIA', 'General');
INSERT IGNORE INTO LXData.CommentTypes (CodeID, ApplAbbrv, CodeAbbrv) VALUES
    (1, 'LX', '9002 A'), (2, 'LX', '9002 B'), (3, 'LX', '9002 C'), (4, 'LX', '9002 D'),
    (5, 'LX', '9002 E'), (6, 'LX', 'VETS 200');

USE WIAData;
DELIMITER //

-- frmComments (WIA): the comment types, the user's comment for one, and its save.
DROP PROCEDURE IF EXISTS spGetWIACommentTypes //
CREATE PROCEDURE spGetWIACommentTypes(IN pcApplAbbrv VARCHAR(10))
BEGIN
    SELECT CodeID, CodeAbbrv FROM CommentTypes WHERE ApplAbbrv = pcApplAbbrv ORDER BY CodeID;
END //

DROP PROCEDURE IF EXISTS spWIAGetComments //
CREATE PROCEDURE spWIAGetComments(IN pnUserID INT, IN pcApplAbbrv VARCHAR(10), IN pcCodeAbbrv VARCHAR(50), IN pnCodeID INT)
BEGIN
    SELECT Comment FROM Comments WHERE UserID = pnUserID AND ApplAbbrv = pcApplAbbrv AND CodeAbbrv = pcCodeAbbrv;
END //

DROP PROCEDURE IF EXISTS spWIAUpdateComments //
CREATE PROCEDURE spWIAUpdateComments(IN pnUserID INT, IN pcApplAbbrv VARCHAR(10), IN pcCodeAbbrv VARCHAR(50),
    IN pnCodeID INT, IN txtComments TEXT, OUT pnRetValue INT)
BEGIN
    SET pnRetValue = 0;
    IF EXISTS (SELECT 1 FROM CommentTypes WHERE ApplAbbrv = pcApplAbbrv AND CodeAbbrv = pcCodeAbbrv AND CodeID = pnCodeID) THEN
        INSERT INTO Comments (UserID, ApplAbbrv, CodeAbbrv, Comment) VALUES (pnUserID, pcApplAbbrv, pcCodeAbbrv, txtComments)
        ON DUPLICATE KEY UPDATE Comment = txtComments;
        SET pnRetValue = 1;
    END IF;
END //

DELIMITER ;
USE LXData;
DELIMITER //

-- frmComments (LX): the same, a type named by its abbreviation alone.
DROP PROCEDURE IF EXISTS spGetCommentTypes //
CREATE PROCEDURE spGetCommentTypes(IN pcApplAbbrv VARCHAR(10))
BEGIN
    SELECT CodeID, CodeAbbrv FROM CommentTypes WHERE ApplAbbrv = pcApplAbbrv ORDER BY CodeID;
END //

DROP PROCEDURE IF EXISTS spLXGetComments //
CREATE PROCEDURE spLXGetComments(IN pnUserID INT, IN pcApplAbbrv VARCHAR(10), IN pcCodeAbbrv VARCHAR(50))
BEGIN
    SELECT Comment FROM Comments WHERE UserID = pnUserID AND ApplAbbrv = pcApplAbbrv AND CodeAbbrv = pcCodeAbbrv;
END //

DROP PROCEDURE IF EXISTS spLXUpdateComments //
CREATE PROCEDURE spLXUpdateComments(IN pnUserID INT, IN pcApplAbbrv VARCHAR(10), IN pcCodeAbbrv VARCHAR(50),
    IN txtComments TEXT, OUT pnRetValue INT)
BEGIN
    SET pnRetValue = 0;
    IF EXISTS (SELECT 1 FROM CommentTypes WHERE ApplAbbrv = pcApplAbbrv AND CodeAbbrv = pcCodeAbbrv) THEN
        INSERT INTO Comments (UserID, ApplAbbrv, CodeAbbrv, Comment) VALUES (pnUserID, pcApplAbbrv, pcCodeAbbrv, txtComments)
        ON DUPLICATE KEY UPDATE Comment = txtComments;
        SET pnRetValue = 1;
    END IF;
END //

DELIMITER ;
