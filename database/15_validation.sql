-- Validation screens: the tree nodes that open frmDWValidation, frmAllYthValidation,
-- frmOlderYthValidation, frmYngrYthValidation (WIA) and frmLXAdultValidation (LX), and the
-- procedures those forms call: the performance outcome group counts, each group's participants
-- (WIAData/LXData) and the reference tables rebuilt in the temp databases.

-- Metadata: node IDs 800-849 -------------------------------------------------------------------
USE ZalleTiaData;
DELETE FROM TreeNodes WHERE NodeID BETWEEN 800 AND 849 ORDER BY NodeID DESC;
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT 800, a.ApplicationID, t.NodeID, 'Validation', NULL, NULL, 5
FROM Applications a JOIN TreeNodes t ON t.ApplicationID = a.ApplicationID AND t.ParentID IS NULL
WHERE a.ApplicationAbbrv = 'WIA';
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT v.NodeID, t.ApplicationID, 800, v.NodeName, v.FormName, 'FORM', v.SortOrder
FROM TreeNodes t,
     (SELECT 801 NodeID, 'Dislocated Worker Validation' NodeName, 'frmDWValidation' FormName, 1 SortOrder
      UNION ALL SELECT 802, 'All Youth Validation', 'frmAllYthValidation', 2
      UNION ALL SELECT 803, 'Older Youth Validation', 'frmOlderYthValidation', 3
      UNION ALL SELECT 804, 'Younger Youth Validation', 'frmYngrYthValidation', 4) v
WHERE t.NodeID = 800;
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT 810, a.ApplicationID, t.NodeID, 'Adult Validation', 'frmLXAdultValidation', 'FORM', 5
FROM Applications a JOIN TreeNodes t ON t.ApplicationID = a.ApplicationID AND t.ParentID IS NULL
WHERE a.ApplicationAbbrv = 'LX';

-- WIAData: the WIA validation screens -----------------------------------------------------------
-- Column 0 of every group list is the GroupID the screens pass back as @GroupID. A user with no
-- imported participants gets no rows (empty grids); otherwise every group of the measures is
-- listed with its count from WIAPerfGroup (spWIAExecPerformanceOutcomeGroupCalc, over the
-- imported rows and the saved options), zero included.
USE WIAData;
DELIMITER //

DROP PROCEDURE IF EXISTS spValGroupCounts //
-- The groups of one funding stream (WIAPerfGroupDef.FundingStreamAbbrv) and measures (a comma list).
CREATE PROCEDURE spValGroupCounts(IN pcStream VARCHAR(10), IN pcMeasures VARCHAR(100), IN pnUserID INT)
BEGIN
    SELECT d.GroupID, d.MeasureName, d.GroupDesc, COUNT(g.ParticipantID) AS Participants
    FROM WIAPerfGroupDef d
    LEFT JOIN WIAPerfGroup g ON g.GroupID = d.GroupID AND g.UserID = pnUserID
    WHERE d.FundingStreamAbbrv = pcStream AND FIND_IN_SET(d.MeasureAbbrv, pcMeasures) > 0
      AND EXISTS (SELECT 1 FROM WIAParticipant p WHERE p.UserID = pnUserID)
    GROUP BY d.GroupID, d.MeasureName, d.GroupDesc, d.SortOrder
    ORDER BY d.SortOrder;
END //

-- frmDWValidation: dislocated worker entered employment, retention and earnings groups.
DROP PROCEDURE IF EXISTS spGetDislocatedWorkerValidation //
CREATE PROCEDURE spGetDislocatedWorkerValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('DW', 'EER,ERR,AE', UserID);
END //

-- frmDWValidation: dislocated worker credential rate groups (the form's "Group B").
DROP PROCEDURE IF EXISTS spGetAdultCredRateVal //
CREATE PROCEDURE spGetAdultCredRateVal(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('DW', 'CR', UserID);
END //

-- frmAllYthValidation: youth placement and attainment groups.
DROP PROCEDURE IF EXISTS spGetYthPlcmtAttnmtValidation //
CREATE PROCEDURE spGetYthPlcmtAttnmtValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('Youth', 'PA,AT', UserID);
END //

-- frmAllYthValidation: youth literacy/numeracy groups.
DROP PROCEDURE IF EXISTS spGetYthLitNumValidation //
CREATE PROCEDURE spGetYthLitNumValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('Youth', 'LN', UserID);
END //

-- frmOlderYthValidation: older youth entered employment, retention and earnings groups.
DROP PROCEDURE IF EXISTS spGetYthValidation //
CREATE PROCEDURE spGetYthValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('OY', 'EER,ERR,AE', UserID);
END //

-- frmOlderYthValidation: older youth credential rate groups.
DROP PROCEDURE IF EXISTS spGetOldYthCredRateValidation //
CREATE PROCEDURE spGetOldYthCredRateValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('OY', 'CR', UserID);
END //

-- frmYngrYthValidation: younger youth diploma rate groups.
DROP PROCEDURE IF EXISTS spGetYngYthDplmaRateValidation //
CREATE PROCEDURE spGetYngYthDplmaRateValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('YY', 'DR', UserID);
END //

-- frmYngrYthValidation: younger youth retention rate groups.
DROP PROCEDURE IF EXISTS spGetYngYthRetRateValidation //
CREATE PROCEDURE spGetYngYthRetRateValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    CALL spValGroupCounts('YY', 'RR', UserID);
END //

-- The validation screens' participant grid: the user's participants in one group, with the
-- fields the groups are decided on.
DROP PROCEDURE IF EXISTS spGetGroupParticipants //
CREATE PROCEDURE spGetGroupParticipants(IN GroupID VARCHAR(20), IN UserID INT)
BEGIN
    SELECT g.GroupID, p.IndividualIdentifier, p.FundingStreamAbbrv, p.WIBName, p.OfficeName,
           p.CaseManager, p.ParticipationDate, p.ExitDate, p.EmployedAtParticipation,
           p.HasDiplomaAtParticipation, p.BasicSkillsDeficient, p.ReceivedTraining,
           p.CredentialAttained, p.EFLGain, p.WagesQ1, p.WagesQ2, p.WagesQ3, p.EducationQ1, p.EducationQ3
    FROM WIAPerfGroup g JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID
    WHERE g.GroupID = GroupID AND g.UserID = UserID
    ORDER BY p.IndividualIdentifier, p.ParticipantID;
END //

-- frmDWValidation: the participants of a credential rate group ("Group B"), with the credential
-- fields.
DROP PROCEDURE IF EXISTS spGetGroupBParticipants //
CREATE PROCEDURE spGetGroupBParticipants(IN GroupID VARCHAR(20), IN UserID INT)
BEGIN
    SELECT g.GroupID, p.IndividualIdentifier, p.FundingStreamAbbrv, p.WIBName, p.OfficeName,
           p.CaseManager, p.ParticipationDate, p.ExitDate, p.ReceivedTraining, p.CredentialAttained
    FROM WIAPerfGroup g JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID
    WHERE g.GroupID = GroupID AND g.UserID = UserID
    ORDER BY p.IndividualIdentifier, p.ParticipantID;
END //

DELIMITER ;

-- Temp databases: the validation reference tables ------------------------------------------------
-- One row per user with imported participants and per group: the group's count in the user
-- database that goes with this temp database (WIALXSystem.DBNames). The procedures take no
-- parameters and rebuild the rows of every user.
USE WIATempData;
CREATE TABLE IF NOT EXISTS AdultValRef (UserID INT NOT NULL, GroupID VARCHAR(20) NOT NULL,
    MeasureName VARCHAR(100), GroupDesc VARCHAR(255), SortOrder INT, Participants INT NOT NULL,
    PRIMARY KEY (UserID, GroupID));
CREATE TABLE IF NOT EXISTS YthValRef LIKE AdultValRef;
DELIMITER //

DROP PROCEDURE IF EXISTS spBuildValRef //
-- Rebuilds table pcTable from the groups of the funding streams pcStreams (a quoted SQL list).
CREATE PROCEDURE spBuildValRef(IN pcTable VARCHAR(64), IN pcStreams VARCHAR(100))
BEGIN
    DECLARE vDB VARCHAR(100);
    SELECT DBName INTO vDB FROM WIALXSystem.DBNames WHERE TempDBName = DATABASE() LIMIT 1;
    SET vDB = IFNULL(vDB, 'WIAData');
    SET @sql = CONCAT('DELETE FROM ', pcTable);
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    SET @sql = CONCAT('INSERT INTO ', pcTable, ' SELECT u.UserID, d.GroupID, d.MeasureName, d.GroupDesc, d.SortOrder,',
        ' (SELECT COUNT(*) FROM ', vDB, '.WIAPerfGroup g WHERE g.UserID = u.UserID AND g.GroupID = d.GroupID)',
        ' FROM (SELECT DISTINCT UserID FROM ', vDB, '.WIAParticipant) u CROSS JOIN ', vDB, '.WIAPerfGroupDef d',
        ' WHERE d.FundingStreamAbbrv IN (', pcStreams, ')');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
END //

-- frmDWValidation.createTempValidationTables: the adult (Adult, DW, NEG) groups.
DROP PROCEDURE IF EXISTS spCreateAdultValRefTables //
CREATE PROCEDURE spCreateAdultValRefTables()
BEGIN
    CALL spBuildValRef('AdultValRef', '''Adult'', ''DW'', ''NEG''');
END //

-- frmAllYthValidation/frmYngrYthValidation.createTempValidationTables: the youth groups.
DROP PROCEDURE IF EXISTS spCreateYthRefTables //
CREATE PROCEDURE spCreateYthRefTables()
BEGIN
    CALL spBuildValRef('YthValRef', '''OY'', ''YY'', ''Youth''');
END //

DELIMITER ;

USE LXTempData;
CREATE TABLE IF NOT EXISTS AdultValRef LIKE WIATempData.AdultValRef;
DELIMITER //

-- frmLXAdultValidation.createTempValidationTables: the LX groups, which spGetLXAdultValidation
-- then lists.
DROP PROCEDURE IF EXISTS spCreateAdultValRefTables //
CREATE PROCEDURE spCreateAdultValRefTables()
BEGIN
    DECLARE vDB VARCHAR(100);
    SELECT DBName INTO vDB FROM WIALXSystem.DBNames WHERE TempDBName = DATABASE() LIMIT 1;
    SET vDB = IFNULL(vDB, 'LXData');
    DELETE FROM AdultValRef;
    SET @sql = CONCAT('INSERT INTO AdultValRef SELECT u.UserID, d.GroupID, d.MeasureName, d.GroupDesc, d.SortOrder,',
        ' (SELECT COUNT(*) FROM ', vDB, '.LXPerfGroup g WHERE g.UserID = u.UserID AND g.GroupID = d.GroupID)',
        ' FROM (SELECT DISTINCT UserID FROM ', vDB, '.LXParticipant) u CROSS JOIN ', vDB, '.LXPerfGroupDef d');
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
END //

DELIMITER ;

-- LXData: the LX adult validation screen ---------------------------------------------------------
USE LXData;
DELIMITER //

-- frmLXAdultValidation: the user's groups and counts from the reference table that
-- spCreateAdultValRefTables rebuilt in this database's temp database.
DROP PROCEDURE IF EXISTS spGetLXAdultValidation //
CREATE PROCEDURE spGetLXAdultValidation(IN AppAbbrv VARCHAR(10), IN UserID INT)
BEGIN
    DECLARE vTemp VARCHAR(100);
    SELECT TempDBName INTO vTemp FROM WIALXSystem.DBNames WHERE DBName = DATABASE() LIMIT 1;
    SET @sql = CONCAT('SELECT GroupID, MeasureName, GroupDesc, Participants FROM ', IFNULL(vTemp, 'LXTempData'),
        '.AdultValRef WHERE UserID = ? ORDER BY SortOrder');
    SET @pnUserID = UserID;
    PREPARE st FROM @sql; EXECUTE st USING @pnUserID; DEALLOCATE PREPARE st;
END //

-- frmLXAdultValidation: the user's participants in one group.
DROP PROCEDURE IF EXISTS spGetGroupParticipants //
CREATE PROCEDURE spGetGroupParticipants(IN GroupID VARCHAR(20), IN UserID INT)
BEGIN
    SELECT g.GroupID, p.IndividualIdentifier, p.WIBName, p.OfficeName, p.CaseManager,
           p.ParticipationDate, p.ExitDate, p.EmployedAtParticipation, p.Veteran,
           p.WagesQ1, p.WagesQ2, p.WagesQ3
    FROM LXPerfGroup g JOIN LXParticipant p ON p.ParticipantID = g.ParticipantID
    WHERE g.GroupID = GroupID AND g.UserID = UserID
    ORDER BY p.IndividualIdentifier, p.ParticipantID;
END //

DELIMITER ;
