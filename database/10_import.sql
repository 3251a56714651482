-- Import, shared part: the file record layout types and standard counts file names
-- in WIALXSystem (spGetFileRecordLayoutTypes, spGetFileNames), the server-side file loader that
-- each temp database's spBCPFile calls (spBCPLoad: reads the bcp format file and the data file
-- with LOAD_FILE, since MariaDB allows no LOAD DATA inside procedures), the date/number helpers
-- and the row check that the error/warning checks of WIA and LX share, and the metadata rows
-- that reach frmImport's Table O item and frmLX9002SourceTable.
-- The WIA and LX tables and procedures are in 10_import_wia.sql and 10_import_lx.sql;
-- data/SCHEMA.md describes every table.

USE WIALXSystem;

-- One row per kind of file. TableName: the temp database table spBCPFile fills;
-- FormatFileName: the bcp format file (under FormatFilePath) that describes the file's fields.
-- IsCounts: a counts file (matched by name through FileNames); Is9002E / IsTableO: the extract
-- offered when the LX file type is "9002 E" / on the WIA "Table O Import" menu item.
DROP TABLE IF EXISTS FileNames;
DROP TABLE IF EXISTS FileRecordLayoutTypes;
CREATE TABLE FileRecordLayoutTypes (
    CodeID           INT PRIMARY KEY,
    ApplicationAbbrv VARCHAR(10) NOT NULL,
    CodeName         VARCHAR(100) NOT NULL,
    TableName        VARCHAR(64) NOT NULL,
    FormatFileName   VARCHAR(100) NOT NULL,
    IsCounts         INT NOT NULL DEFAULT 0,
    Is9002E          INT NOT NULL DEFAULT 0,
    IsTableO         INT NOT NULL DEFAULT 0
);

-- The standard counts file names: a counts file is of the first layout whose FileName occurs
-- (case-sensitively) in its own name.
CREATE TABLE FileNames (
    FileName               VARCHAR(50) NOT NULL,
    ApplicationAbbrv       VARCHAR(10) NOT NULL,
    FileRecordLayoutTypeID INT NOT NULL REFERENCES FileRecordLayoutTypes (CodeID),
    PRIMARY KEY (ApplicationAbbrv, FileName)
);

INSERT INTO FileRecordLayoutTypes (CodeID, ApplicationAbbrv, CodeName, TableName, FormatFileName, IsCounts, Is9002E, IsTableO) VALUES
    (601, 'WIA', 'WIA Extract File',           'WIATmpParticipant', 'WIAExtract.fmt', 0, 0, 0),
    (602, 'WIA', 'WIA Annual (9091) Counts',   'WIATmpRVCounts',    'RVCounts.fmt',   1, 0, 0),
    (603, 'WIA', 'WIA Quarterly (9090) Counts','WIATmpRVCounts',    'RVCounts.fmt',   1, 0, 0),
    (604, 'WIA', 'WIA Table O Extract File',   'WIATmpParticipant', 'WIAExtract.fmt', 0, 0, 1),
    (611, 'LX',  'LX Extract File',            'LXTmpParticipant',  'LXExtract.fmt',  0, 0, 0),
    (612, 'LX',  'LX 9002E Extract File',      'LXTmp9002E',        'LX9002E.fmt',    0, 1, 0),
    (613, 'LX',  '9002A Counts',               'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (614, 'LX',  '9002B Counts',               'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (615, 'LX',  '9002C Counts',               'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (616, 'LX',  '9002D Counts',               'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (617, 'LX',  'VETS 200A Counts',           'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (618, 'LX',  'VETS 200B Counts',           'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (619, 'LX',  'VETS 200C Counts',           'LXTmpRVCounts',     'RVCounts.fmt',   1, 0, 0),
    (620, 'LX',  '9002E Counts',               'LXTmpRVCounts',     'RVCounts.fmt',   1, 1, 0);

INSERT INTO FileNames (FileName, ApplicationAbbrv, FileRecordLayoutTypeID) VALUES
    ('9091', 'WIA', 602), ('9090', 'WIA', 603),
    ('9002A', 'LX', 613), ('9002B', 'LX', 614), ('9002C', 'LX', 615), ('9002D', 'LX', 616),
    ('VETS200A', 'LX', 617), ('VETS200B', 'LX', 618), ('VETS200C', 'LX', 619), ('9002E', 'LX', 620);

DROP PROCEDURE IF EXISTS spGetFileRecordLayoutTypes;
DROP PROCEDURE IF EXISTS spGetFileNames;
DROP PROCEDURE IF EXISTS spBCPLoad;
DROP PROCEDURE IF EXISTS spImportCheck;
DROP PROCEDURE IF EXISTS spRVCheck;
DROP FUNCTION IF EXISTS fnImportDate;
DROP FUNCTION IF EXISTS fnImportNumber;

DELIMITER //

-- frmImport.loadImportTypes: the extract layout first (the "9002 E" one for LX when bln9002E,
-- the Table O one for WIA when isTableO), then, except for Table O, one row standing for the
-- counts files (their own layouts are found by name through spGetFileNames).
CREATE PROCEDURE spGetFileRecordLayoutTypes(IN cApplAbbrv VARCHAR(10), IN bln9002E BOOLEAN, IN isTableO BOOLEAN)
BEGIN
    SELECT CodeID, CodeName FROM (
        SELECT f.CodeID, f.CodeName, 0 AS Ord FROM FileRecordLayoutTypes f
        WHERE f.ApplicationAbbrv = cApplAbbrv AND f.IsCounts = 0
          AND f.Is9002E = IFNULL(bln9002E, 0) AND f.IsTableO = IFNULL(isTableO, 0)
        UNION ALL
        SELECT MIN(CodeID), 'Counts Files', 1 FROM FileRecordLayoutTypes
        WHERE ApplicationAbbrv = cApplAbbrv AND IsCounts = 1 AND IFNULL(isTableO, 0) = 0
        HAVING COUNT(*) > 0
    ) t ORDER BY Ord;
END //

-- frmImport.getStdFileNames: the standard counts file names of the application.
CREATE PROCEDURE spGetFileNames(IN pcApplAbbrv VARCHAR(10))
BEGIN
    SELECT FileName, FileRecordLayoutTypeID FROM FileNames
    WHERE ApplicationAbbrv = pcApplAbbrv ORDER BY LENGTH(FileName) DESC, FileName;
END //

-- A date as the files give it: yyyy-mm-dd or mm/dd/yyyy; NULL when empty or not a date.
CREATE FUNCTION fnImportDate(pcValue VARCHAR(100)) RETURNS DATE DETERMINISTIC
BEGIN
    DECLARE v VARCHAR(100) DEFAULT TRIM(IFNULL(pcValue, ''));
    -- A day that does not exist (month 13, 02/30) fails in strict mode; it is not a date either.
    DECLARE EXIT HANDLER FOR 1292, 1411 RETURN NULL;
    IF v REGEXP '^[0-9]{4}-[0-9]{1,2}-[0-9]{1,2}$' THEN
        RETURN STR_TO_DATE(v, '%Y-%m-%d');
    ELSEIF v REGEXP '^[0-9]{1,2}/[0-9]{1,2}/[0-9]{4}$' THEN
        RETURN STR_TO_DATE(v, '%m/%d/%Y');
    END IF;
    RETURN NULL;
END //

-- A number as the files give it (empty counts as 0); NULL when not a number.
CREATE FUNCTION fnImportNumber(pcValue VARCHAR(100)) RETURNS DECIMAL(14,2) DETERMINISTIC
BEGIN
    DECLARE v VARCHAR(100) DEFAULT TRIM(IFNULL(pcValue, ''));
    IF v = '' THEN RETURN 0; END IF;
    IF v REGEXP '^-?[0-9]+(\\.[0-9]+)?$' THEN RETURN CAST(v AS DECIMAL(14,2)); END IF;
    RETURN NULL;
END //

-- Loads a delimited text file into pcDB.TableName of the layout, as bcp with a non-XML format
-- file would: the format file's line 2 gives the field count, each field line its terminator
-- (5th token), server column order (6th; 0 skips the field) and column name (7th). The first
-- field's terminator is the delimiter; a header line naming the first column is skipped;
-- fields may be enclosed in double quotes. The user's earlier rows of the layout are replaced;
-- every row gets UserID, FileRecordLayoutTypeID and ObsNumber (its line number). A missing
-- file or a line with the wrong number of fields loads nothing and returns pnError 1 with
-- pcErrorMessage.
CREATE PROCEDURE spBCPLoad(IN pcDB VARCHAR(64), IN pcFilePath VARCHAR(1000), IN pcApplAbbrv VARCHAR(10),
                           IN pnUserID INT, IN pnLayoutID INT, IN pcFormatFilePath VARCHAR(1000),
                           OUT pcErrorMessage VARCHAR(1000), OUT pnError INT)
proc: BEGIN
    DECLARE vTable, vFormatFile VARCHAR(100);
    DECLARE vFmt, vData LONGTEXT;
    DECLARE vLine, vTok, vDelim, vCols, vVals, vField TEXT;
    DECLARE vBatch LONGTEXT DEFAULT '';
    DECLARE vUse VARCHAR(2000) DEFAULT '';
    DECLARE vFirstCol VARCHAR(64);
    DECLARE nFields, i, nPos, nNext, nLen, nLineNo, nObs, nBatch INT DEFAULT 0;

    SET pcErrorMessage = NULL, pnError = 1;
    SELECT TableName, FormatFileName INTO vTable, vFormatFile FROM WIALXSystem.FileRecordLayoutTypes
    WHERE CodeID = pnLayoutID AND ApplicationAbbrv = pcApplAbbrv;
    IF vTable IS NULL THEN
        SET pcErrorMessage = CONCAT('Unknown file record layout type ', IFNULL(pnLayoutID, 'NULL'), ' for ', IFNULL(pcApplAbbrv, 'NULL'),
                                    ': a counts file''s name must contain one of the standard file names');
        LEAVE proc;
    END IF;

    SET vFmt = CONVERT(LOAD_FILE(CONCAT(TRIM(TRAILING '/' FROM REPLACE(IFNULL(pcFormatFilePath, ''), '\\', '/')), '/', vFormatFile)) USING utf8mb4);
    IF vFmt IS NULL THEN
        SET pcErrorMessage = CONCAT('Format file ', vFormatFile, ' not found or not readable under ', IFNULL(pcFormatFilePath, ''));
        LEAVE proc;
    END IF;
    SET vFmt = REPLACE(vFmt, '\r', '');
    SET nFields = CAST(TRIM(SUBSTRING_INDEX(SUBSTRING_INDEX(vFmt, '\n', 2), '\n', -1)) AS UNSIGNED);
    SET vCols = 'UserID, FileRecordLayoutTypeID, ObsNumber';
    SET i = 1;
    WHILE i <= nFields DO
        SET vLine = REGEXP_REPLACE(TRIM(SUBSTRING_INDEX(SUBSTRING_INDEX(vFmt, '\n', i + 2), '\n', -1)), '[[:space:]]+', ' ');
        IF i = 1 THEN
            SET vFirstCol = SUBSTRING_INDEX(SUBSTRING_INDEX(vLine, ' ', 7), ' ', -1);
            SET vDelim = REPLACE(REPLACE(TRIM(BOTH '"' FROM SUBSTRING_INDEX(SUBSTRING_INDEX(vLine, ' ', 5), ' ', -1)), '\\t', '\t'), '\\n', '\n');
        END IF;
        IF SUBSTRING_INDEX(SUBSTRING_INDEX(vLine, ' ', 6), ' ', -1) <> '0' THEN
            SET vCols = CONCAT(vCols, ', `', SUBSTRING_INDEX(SUBSTRING_INDEX(vLine, ' ', 7), ' ', -1), '`');
            SET vUse = CONCAT(vUse, i, ',');
        END IF;
        SET i = i + 1;
    END WHILE;
    IF nFields < 1 OR vDelim IS NULL OR vDelim = '' THEN
        SET pcErrorMessage = CONCAT('Format file ', vFormatFile, ' describes no fields');
        LEAVE proc;
    END IF;

    SET vData = CONVERT(LOAD_FILE(REPLACE(pcFilePath, '\\', '/')) USING utf8mb4);
    IF vData IS NULL THEN
        SET pcErrorMessage = CONCAT('File ', IFNULL(pcFilePath, ''), ' not found or not readable by the database server');
        LEAVE proc;
    END IF;
    SET vData = CONCAT(REPLACE(vData, '\r', ''), '\n');

    SET @sql = CONCAT('DELETE FROM `', pcDB, '`.`', vTable, '` WHERE UserID = ', pnUserID, ' AND FileRecordLayoutTypeID = ', pnLayoutID);
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;

    SET nPos = 1, nLen = CHAR_LENGTH(vData);
    rowloop: WHILE nPos <= nLen DO
        SET nNext = LOCATE('\n', vData, nPos);
        SET vLine = SUBSTRING(vData, nPos, nNext - nPos);
        SET nPos = nNext + 1, nLineNo = nLineNo + 1;
        IF TRIM(vLine) = '' THEN ITERATE rowloop; END IF;
        IF nObs = 0 AND TRIM(BOTH '"' FROM TRIM(SUBSTRING_INDEX(vLine, vDelim, 1))) = vFirstCol THEN ITERATE rowloop; END IF;
        IF (CHAR_LENGTH(vLine) - CHAR_LENGTH(REPLACE(vLine, vDelim, ''))) DIV CHAR_LENGTH(vDelim) + 1 <> nFields THEN
            SET @sql = CONCAT('DELETE FROM `', pcDB, '`.`', vTable, '` WHERE UserID = ', pnUserID, ' AND FileRecordLayoutTypeID = ', pnLayoutID);
            PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
            SET pcErrorMessage = CONCAT('Line ', nLineNo, ' has ', (CHAR_LENGTH(vLine) - CHAR_LENGTH(REPLACE(vLine, vDelim, ''))) DIV CHAR_LENGTH(vDelim) + 1,
                                        ' fields; the format file ', vFormatFile, ' describes ', nFields, '. Nothing was loaded.');
            LEAVE proc;
        END IF;
        SET nObs = nObs + 1;
        SET vVals = CONCAT('(', pnUserID, ',', pnLayoutID, ',', nObs);
        SET i = 1;
        WHILE i <= nFields DO
            IF FIND_IN_SET(i, vUse) THEN
                SET vField = TRIM(SUBSTRING_INDEX(SUBSTRING_INDEX(vLine, vDelim, i), vDelim, -1));
                IF CHAR_LENGTH(vField) >= 2 AND vField LIKE '"%"' THEN
                    SET vField = SUBSTRING(vField, 2, CHAR_LENGTH(vField) - 2);
                END IF;
                SET vVals = CONCAT(vVals, ',', QUOTE(vField));
            END IF;
            SET i = i + 1;
        END WHILE;
        SET vBatch = CONCAT(vBatch, IF(vBatch = '', '', ','), vVals, ')'), nBatch = nBatch + 1;
        IF nBatch >= 200 OR nPos > nLen THEN
            SET @sql = CONCAT('INSERT INTO `', pcDB, '`.`', vTable, '` (', vCols, ') VALUES ', vBatch);
            PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
            SET vBatch = '', nBatch = 0;
        END IF;
    END WHILE;
    IF vBatch <> '' THEN
        SET @sql = CONCAT('INSERT INTO `', pcDB, '`.`', vTable, '` (', vCols, ') VALUES ', vBatch);
        PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    END IF;
    SET pnError = 0;
END //

-- The error and warning checks: for each column of the comma list pcColumns, records in
-- pcDB.ImportErrors one row for each of the user's rows of layout pnLayoutID in pcDB.pcSource
-- (a view of the temp table) where pcBadWhen holds ({c} in it stands for the column), naming
-- the column, its value, pcErrorType ('Error' or 'Warning') and pcMessage.
CREATE PROCEDURE spImportCheck(IN pcDB VARCHAR(64), IN pcSource VARCHAR(64), IN pnUserID INT, IN pnLayoutID INT,
                               IN pcIDColumn VARCHAR(64), IN pcColumns VARCHAR(1000), IN pcBadWhen TEXT,
                               IN pcErrorType VARCHAR(10), IN pcMessage VARCHAR(255))
BEGIN
    DECLARE vCol VARCHAR(64);
    DECLARE i INT DEFAULT 1;
    WHILE i <= 1 + CHAR_LENGTH(pcColumns) - CHAR_LENGTH(REPLACE(pcColumns, ',', '')) DO
        SET vCol = TRIM(SUBSTRING_INDEX(SUBSTRING_INDEX(pcColumns, ',', i), ',', -1));
        SET @sql = CONCAT('INSERT INTO `', pcDB, '`.ImportErrors (UserID, FileRecordLayoutTypeID, ObsNumber, RecordIdentifier, ',
                          'ColumnName, ColumnValue, ErrorType, ErrorMessage, ImportDate) SELECT UserID, FileRecordLayoutTypeID, ObsNumber, `',
                          pcIDColumn, '`, ', QUOTE(vCol), ', `', vCol, '`, ', QUOTE(pcErrorType), ', ', QUOTE(pcMessage),
                          ', NOW() FROM `', pcDB, '`.`', pcSource, '` WHERE UserID = ', pnUserID,
                          ' AND FileRecordLayoutTypeID = ', pnLayoutID, ' AND (', REPLACE(pcBadWhen, '{c}', CONCAT('`', vCol, '`')), ')');
        PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
        SET i = i + 1;
    END WHILE;
END //

-- The counts files' error check (spWIARVRunErrorCheck, spLXRVRunErrorCheck): replaces the
-- user's import errors of the layout with those of the loaded rows (an item code is needed,
-- once per file; the reported value must be a number); pbContinue is 0 when there are any.
CREATE PROCEDURE spRVCheck(IN pcDB VARCHAR(64), IN pcSource VARCHAR(64), IN pnUserID INT, IN pnLayoutID INT, OUT pbContinue BOOLEAN)
BEGIN
    SET @sql = CONCAT('DELETE FROM `', pcDB, '`.ImportErrors WHERE UserID = ', pnUserID, ' AND FileRecordLayoutTypeID = ', pnLayoutID);
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    CALL spImportCheck(pcDB, pcSource, pnUserID, pnLayoutID, 'ItemCode', 'ItemCode', "TRIM({c}) = ''", 'Error', 'Item code missing');
    CALL spImportCheck(pcDB, pcSource, pnUserID, pnLayoutID, 'ItemCode', 'ReportedValue',
                       "TRIM({c}) = '' OR WIALXSystem.fnImportNumber({c}) IS NULL", 'Error', 'Reported value must be a number');
    CALL spImportCheck(pcDB, pcSource, pnUserID, pnLayoutID, 'ItemCode', 'ItemCode',
                       CONCAT('{c} IN (SELECT ItemCode FROM `', pcDB, '`.`', pcSource, '` WHERE UserID = ', pnUserID,
                              ' AND FileRecordLayoutTypeID = ', pnLayoutID, ' GROUP BY ItemCode HAVING COUNT(*) > 1)'),
                       'Error', 'Item code given more than once');
    SET @sql = CONCAT('SELECT COUNT(*) = 0 INTO @ok FROM `', pcDB, '`.ImportErrors WHERE UserID = ', pnUserID,
                      ' AND FileRecordLayoutTypeID = ', pnLayoutID, " AND ErrorType = 'Error'");
    PREPARE st FROM @sql; EXECUTE st; DEALLOCATE PREPARE st;
    SET pbContinue = @ok;
END //

DELIMITER ;

-- Metadata: the WIA "Table O Import" menu item (frmImport recognises it by this text) and
-- LX's 9002E source table node and menu item, under each application's Import node/menu.
USE ZalleTiaData;
DELETE FROM MenuItems WHERE MenuID IN (601, 602);
DELETE FROM TreeNodes WHERE NodeID = 601;
INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder)
SELECT 601, a.ApplicationID, m.NodeID, m.MenuID, 'Table O Import', 'displayMenuItemForm', 'frmImport', 'FORM', 2
FROM Applications a JOIN TreeNodes n ON n.ApplicationID = a.ApplicationID AND n.NodeName = 'Import'
JOIN MenuItems m ON m.NodeID = n.NodeID AND m.MenuItem = '&Import' AND m.ParentMenuID IS NULL
WHERE a.ApplicationAbbrv = 'WIA';
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT 601, a.ApplicationID, n.NodeID, '9002E Source Table', 'frmLX9002SourceTable', 'FORM', 1
FROM Applications a JOIN TreeNodes n ON n.ApplicationID = a.ApplicationID AND n.NodeName = 'Import'
WHERE a.ApplicationAbbrv = 'LX';
INSERT INTO MenuItems (MenuID, ApplicationID, NodeID, ParentMenuID, MenuItem, ProcName, FormName, FormType, SortOrder)
SELECT 602, a.ApplicationID, m.NodeID, m.MenuID, '9002E &Source Table', 'displayMenuItemForm', 'frmLX9002SourceTable', 'FORM', 2
FROM Applications a JOIN TreeNodes n ON n.ApplicationID = a.ApplicationID AND n.NodeName = 'Import'
JOIN MenuItems m ON m.NodeID = n.NodeID AND m.MenuItem = '&Import' AND m.ParentMenuID IS NULL
WHERE a.ApplicationAbbrv = 'LX';
