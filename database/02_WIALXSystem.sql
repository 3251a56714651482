-- WIALXSystem: the system database. Each application's user databases (the name the user
-- knows them by, the MariaDB databases behind it) and which of them each user may use and
-- has active. Schema, procedures and seed data.

DROP DATABASE IF EXISTS WIALXSystem;
CREATE DATABASE WIALXSystem CHARACTER SET utf8mb4;
USE WIALXSystem;

CREATE TABLE DBNames (
    DBNamesID        INT AUTO_INCREMENT PRIMARY KEY,
    ApplicationAbbrv VARCHAR(10) NOT NULL,
    DBUserName       VARCHAR(100) NOT NULL,          -- the name shown to the user
    DBName           VARCHAR(100) NOT NULL,          -- the user database
    TempDBName       VARCHAR(100) NOT NULL,          -- its temp database
    UNIQUE (ApplicationAbbrv, DBUserName)
);

-- The databases each user (ZalleTiaData.Users.UserID) may open; IsActive marks the one in use.
CREATE TABLE UserDBs (
    UserID    INT NOT NULL,
    DBNamesID INT NOT NULL REFERENCES DBNames (DBNamesID),
    IsActive  INT NOT NULL DEFAULT 0,
    PRIMARY KEY (UserID, DBNamesID)
);

DELIMITER //

-- frmLogon.getUserDBSettings, UpgradeDatabases: the user's active databases for the
-- application (DBName first).
CREATE PROCEDURE spGetUserDBSettings(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10))
BEGIN
    SELECT d.DBName, d.TempDBName FROM UserDBs u
    JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv AND u.IsActive = 1;
END //

-- frmMain.populateDBName: the user's active database as the user knows it.
CREATE PROCEDURE spGetCurrentDBName(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10))
BEGIN
    SELECT d.DBUserName FROM UserDBs u
    JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv AND u.IsActive = 1;
END //

DELIMITER ;

-- Seed data: wiauser (1) and lxuser (2) each with one active database.
INSERT INTO DBNames (DBNamesID, ApplicationAbbrv, DBUserName, DBName, TempDBName) VALUES
    (1, 'WIA', 'WIAData', 'WIAData', 'WIATempData'),
    (2, 'LX',  'LXData',  'LXData',  'LXTempData');

INSERT INTO UserDBs (UserID, DBNamesID, IsActive) VALUES
    (1, 1, 1),
    (2, 2, 1);
