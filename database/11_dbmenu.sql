-- Database menu: the WIALXSystem procedures behind New DB, Save DB as and Open DB.
-- A user database made here carries the comment 'template=<database>' naming the application
-- database it was made from; the SQL Server stand-in copies that database's procedures and
-- functions into it the first time a call misses one (MariaDB can't create routines from a
-- procedure). The menu items themselves are in 01_ZalleTiaData.sql.

USE WIALXSystem;

DROP PROCEDURE IF EXISTS spCopyTables;
DROP PROCEDURE IF EXISTS spCopyViews;
DROP PROCEDURE IF EXISTS spADDnSaveAsDB;
DROP PROCEDURE IF EXISTS spGetInActiveDB;
DROP PROCEDURE IF EXISTS spSetDBActive;

DELIMITER //

-- spADDnSaveAsDB: creates database cTarget with the comment 'template=cTemplate' and the
-- tables of cSource, with the rows of every table (blnAllRows) or only of the tables without a
-- UserID column (the application's reference data: States, ProgramYears, group definitions ...).
CREATE PROCEDURE spCopyTables(IN cSource VARCHAR(100), IN cTarget VARCHAR(100),
                              IN cTemplate VARCHAR(100), IN blnAllRows BOOLEAN)
BEGIN
    DECLARE vTable VARCHAR(100);
    DECLARE vHasUserID, vDone INT DEFAULT 0;
    DECLARE cur CURSOR FOR
        SELECT TABLE_NAME, EXISTS (SELECT 1 FROM information_schema.COLUMNS c WHERE c.TABLE_SCHEMA = t.TABLE_SCHEMA
                                   AND c.TABLE_NAME = t.TABLE_NAME AND c.COLUMN_NAME = 'UserID')
        FROM information_schema.TABLES t WHERE TABLE_SCHEMA = cSource AND TABLE_TYPE = 'BASE TABLE';
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET vDone = 1;

    SET @sql = CONCAT('CREATE DATABASE `', cTarget, '` CHARACTER SET utf8mb4 COMMENT ',
                      QUOTE(CONCAT('template=', cTemplate)));
    PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;

    OPEN cur;
    copying: LOOP
        FETCH cur INTO vTable, vHasUserID;
        IF vDone THEN LEAVE copying; END IF;
        SET @sql = CONCAT('CREATE TABLE `', cTarget, '`.`', vTable, '` LIKE `', cSource, '`.`', vTable, '`');
        PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
        IF blnAllRows OR NOT vHasUserID THEN
            SET @sql = CONCAT('INSERT INTO `', cTarget, '`.`', vTable, '` SELECT * FROM `', cSource, '`.`', vTable, '`');
            PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
        END IF;
    END LOOP;
    CLOSE cur;
END //

-- spADDnSaveAsDB, after spCopyTables: the views of cSource in cTarget, with the names cSource
-- and cOtherSource (the paired user or temp database) in their definitions turned into cTarget
-- and cOtherTarget. A view that reads another one is made in a later pass.
CREATE PROCEDURE spCopyViews(IN cSource VARCHAR(100), IN cTarget VARCHAR(100),
                             IN cOtherSource VARCHAR(100), IN cOtherTarget VARCHAR(100))
BEGIN
    DECLARE vView VARCHAR(100);
    DECLARE vDefinition LONGTEXT;
    DECLARE vDone, vMade, vFailed INT DEFAULT 0;
    DECLARE cur CURSOR FOR
        SELECT TABLE_NAME, VIEW_DEFINITION FROM information_schema.VIEWS v
        WHERE TABLE_SCHEMA = cSource AND NOT EXISTS (SELECT 1 FROM information_schema.VIEWS t
                                                     WHERE t.TABLE_SCHEMA = cTarget AND t.TABLE_NAME = v.TABLE_NAME);
    DECLARE CONTINUE HANDLER FOR NOT FOUND SET vDone = 1;

    passes: LOOP
        SET vDone = 0, vMade = 0, vFailed = 0;
        OPEN cur;
        views: LOOP
            FETCH cur INTO vView, vDefinition;
            IF vDone THEN LEAVE views; END IF;
            SET @sql = CONCAT('CREATE VIEW `', cTarget, '`.`', vView, '` AS ',
                              REPLACE(REPLACE(vDefinition, CONCAT('`', cSource, '`.'), CONCAT('`', cTarget, '`.')),
                                      CONCAT('`', cOtherSource, '`.'), CONCAT('`', cOtherTarget, '`.')));
            BEGIN
                DECLARE EXIT HANDLER FOR SQLEXCEPTION SET vFailed = vFailed + 1;
                PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
                SET vMade = vMade + 1;
            END;
        END LOOP;
        CLOSE cur;
        IF vFailed = 0 THEN LEAVE passes; END IF;
        IF vMade = 0 THEN
            -- No progress: run the last one again without the handler, so its error is reported.
            PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
        END IF;
    END LOOP;
END //

-- MenuItemProcs.addNewDB (New DB: cCommand 'NEW', Save DB as: 'SAVEAS'). Makes the user
-- database and temp database for cFileName: with the tables and views of the application's
-- template databases and no user data (NEW), or as copies of the user's active ones, rows
-- included (SAVEAS); records them and makes them the user's active databases. cFilePath and cBAkFilePath (where
-- SQL Server would keep the files and the backup) don't apply: MariaDB keeps its own files.
-- A refused name or a failure gives blnSuccess 0 and the reason in cErrorMsg.
CREATE PROCEDURE spADDnSaveAsDB(IN cApplicationAbbrv VARCHAR(10), IN cFileName VARCHAR(100),
                                IN cFilePath VARCHAR(500), IN nUserID INT,
                                IN cBAkFilePath VARCHAR(500), IN cCommand VARCHAR(10),
                                OUT blnSuccess BOOLEAN, OUT cErrorMsg VARCHAR(1000),
                                OUT cDBName VARCHAR(100), OUT cTempDBName VARCHAR(100))
proc: BEGIN
    DECLARE vCurDB, vCurTempDB, vCurName, vTemplate, vTempTemplate VARCHAR(100);
    DECLARE vDBName VARCHAR(100) DEFAULT CONCAT(cApplicationAbbrv, '_', cFileName);
    DECLARE vTempDBName VARCHAR(100) DEFAULT CONCAT(cApplicationAbbrv, '_', cFileName, '_Temp');
    DECLARE vCreated INT DEFAULT 0;
    DECLARE EXIT HANDLER FOR SQLEXCEPTION
    BEGIN
        GET DIAGNOSTICS CONDITION 1 cErrorMsg = MESSAGE_TEXT;
        IF vCreated THEN
            SET @sql = CONCAT('DROP DATABASE IF EXISTS `', vDBName, '`');
            PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
            SET @sql = CONCAT('DROP DATABASE IF EXISTS `', vTempDBName, '`');
            PREPARE stmt FROM @sql; EXECUTE stmt; DEALLOCATE PREPARE stmt;
        END IF;
        SET blnSuccess = 0, cErrorMsg = CONCAT('The database ', cFileName, ' could not be created: ', cErrorMsg),
            cDBName = NULL, cTempDBName = NULL;
    END;

    SET blnSuccess = 0, cDBName = NULL, cTempDBName = NULL;
    IF cCommand NOT IN ('NEW', 'SAVEAS') THEN
        SET cErrorMsg = CONCAT('Unknown command ', IFNULL(cCommand, 'NULL'), '.');
        LEAVE proc;
    END IF;
    IF IFNULL(cFileName, '') NOT REGEXP '^[A-Za-z0-9_-]{1,50}$' THEN
        SET cErrorMsg = CONCAT('The database name ', IFNULL(cFileName, ''), ' is not valid. Use up to 50 letters, digits, _ or -.');
        LEAVE proc;
    END IF;
    IF EXISTS (SELECT 1 FROM DBNames WHERE ApplicationAbbrv = cApplicationAbbrv AND DBUserName = cFileName)
       OR EXISTS (SELECT 1 FROM information_schema.SCHEMATA WHERE SCHEMA_NAME IN (vDBName, vTempDBName)) THEN
        SET cErrorMsg = CONCAT('A database named ', cFileName, ' already exists. Please choose another name.');
        LEAVE proc;
    END IF;

    SELECT d.DBName, d.TempDBName, d.DBUserName INTO vCurDB, vCurTempDB, vCurName
    FROM UserDBs u JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv AND u.IsActive = 1
    LIMIT 1;
    IF vCurDB IS NULL THEN
        SET cErrorMsg = 'The user has no active database to start from.';
        LEAVE proc;
    END IF;
    -- The application's template databases: the ones the active databases were made from, or
    -- the active databases themselves.
    SELECT IFNULL(MAX(CASE WHEN SCHEMA_NAME = vCurDB THEN SUBSTRING(SCHEMA_COMMENT, 10) END), vCurDB),
           IFNULL(MAX(CASE WHEN SCHEMA_NAME = vCurTempDB THEN SUBSTRING(SCHEMA_COMMENT, 10) END), vCurTempDB)
    INTO vTemplate, vTempTemplate
    FROM information_schema.SCHEMATA
    WHERE SCHEMA_NAME IN (vCurDB, vCurTempDB) AND SCHEMA_COMMENT LIKE 'template=%';

    IF cCommand = 'NEW' THEN
        SET vCurDB = vTemplate, vCurTempDB = vTempTemplate;
    END IF;
    SET vCreated = 1;
    CALL spCopyTables(vCurDB, vDBName, vTemplate, cCommand = 'SAVEAS');
    CALL spCopyTables(vCurTempDB, vTempDBName, vTempTemplate, cCommand = 'SAVEAS');
    CALL spCopyViews(vCurDB, vDBName, vCurTempDB, vTempDBName);
    CALL spCopyViews(vCurTempDB, vTempDBName, vCurDB, vDBName);

    INSERT INTO DBNames (ApplicationAbbrv, DBUserName, DBName, TempDBName)
    VALUES (cApplicationAbbrv, cFileName, vDBName, vTempDBName);
    UPDATE UserDBs u JOIN DBNames d ON d.DBNamesID = u.DBNamesID SET u.IsActive = 0
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv;
    INSERT INTO UserDBs (UserID, DBNamesID, IsActive) VALUES (nUserID, LAST_INSERT_ID(), 1);

    SET blnSuccess = 1, cDBName = vDBName, cTempDBName = vTempDBName,
        cErrorMsg = IF(cCommand = 'NEW', CONCAT('The new database ', cFileName, ' has been created and opened.'),
                       CONCAT('The database ', vCurName, ' has been saved as ', cFileName, ', which is now open.'));
END //

-- frmOpenDlg / frmOpenDB: the user's databases of the application other than the active one.
CREATE PROCEDURE spGetInActiveDB(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10))
BEGIN
    SELECT d.DBNamesID, d.DBUserName FROM UserDBs u
    JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv AND u.IsActive = 0
    ORDER BY d.DBUserName;
END //

-- frmOpenDlg / frmOpenDB: makes nDBNamesID the user's active database of the application and
-- returns its database names; blnSuccess 0 and cErrorMsg when it isn't the user's or is gone.
CREATE PROCEDURE spSetDBActive(IN nUserID INT, IN cApplicationAbbrv VARCHAR(10), IN nDBNamesID INT,
                               OUT blnSuccess BOOLEAN, OUT cDBName VARCHAR(100),
                               OUT cTempDBName VARCHAR(100), OUT cErrorMsg VARCHAR(500))
proc: BEGIN
    DECLARE vName VARCHAR(100);
    SET blnSuccess = 0, cDBName = NULL, cTempDBName = NULL;
    SELECT d.DBName, d.TempDBName, d.DBUserName INTO cDBName, cTempDBName, vName
    FROM UserDBs u JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv AND d.DBNamesID = nDBNamesID;
    IF vName IS NULL THEN
        SET cErrorMsg = 'The selected database is not one of your databases.';
        LEAVE proc;
    END IF;
    IF (SELECT COUNT(*) FROM information_schema.SCHEMATA WHERE SCHEMA_NAME IN (cDBName, cTempDBName)) < 2 THEN
        SET cErrorMsg = CONCAT('The database ', vName, ' no longer exists on the server.'),
            cDBName = NULL, cTempDBName = NULL;
        LEAVE proc;
    END IF;
    UPDATE UserDBs u JOIN DBNames d ON d.DBNamesID = u.DBNamesID
    SET u.IsActive = (u.DBNamesID = nDBNamesID)
    WHERE u.UserID = nUserID AND d.ApplicationAbbrv = cApplicationAbbrv;
    SET blnSuccess = 1, cErrorMsg = CONCAT('The database ', vName, ' is now open.');
END //

DELIMITER ;
