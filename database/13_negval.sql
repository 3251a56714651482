-- Negotiated values: Table O of frmNegVal ("9091 Program Activity/Negotiated Values
-- Data Entry"), the local areas with their Table O values, browsed and saved: spGetTableO and
-- spUpdateTableO (WIAData), and the WIA tree node that opens the form.

-- WIAData.TableO is defined by 10_import_wia.sql (the Table O import fills a row per
-- local area and its calculated values); repeated here, if missing, so that this file stands alone.
CREATE TABLE IF NOT EXISTS WIAData.TableO (
    LocalAreaID       INT AUTO_INCREMENT PRIMARY KEY,
    UserID            INT NOT NULL,
    ETAAssignedNumber VARCHAR(20) NULL,
    LocalAreaName     VARCHAR(100) NOT NULL,
    O1 VARCHAR(20), O2 VARCHAR(20), O3 VARCHAR(20), O4 VARCHAR(20), O5 VARCHAR(20), O6 VARCHAR(20), O7 VARCHAR(20), O8 VARCHAR(20),
    O9 VARCHAR(20), O10 VARCHAR(20), O11 VARCHAR(20), O12 VARCHAR(20), O13 VARCHAR(20), O14 VARCHAR(20), O15 VARCHAR(20), O16 VARCHAR(20),
    O17 VARCHAR(20), O18 VARCHAR(20), O19 VARCHAR(20), O20 VARCHAR(20), O21 VARCHAR(20), O22 VARCHAR(20), O23 VARCHAR(20), O24 VARCHAR(20),
    O25 VARCHAR(20), O26 VARCHAR(20), O27 VARCHAR(20), O28 VARCHAR(20), O29 VARCHAR(20), O30 VARCHAR(20), O31 VARCHAR(20), O32 VARCHAR(20),
    O33 VARCHAR(20), O34 VARCHAR(20), O35 VARCHAR(20), O36 VARCHAR(20), O37 VARCHAR(20), O38 VARCHAR(20), O39 VARCHAR(20), O40 VARCHAR(20),
    O41 VARCHAR(20), O42 VARCHAR(20), O43 VARCHAR(20), O44 VARCHAR(20), O45 VARCHAR(20), O46 VARCHAR(20), O47 VARCHAR(20), O48 VARCHAR(20),
    O49 VARCHAR(20), O50 VARCHAR(20), O51 VARCHAR(20), O52 VARCHAR(20), O53 VARCHAR(20), O54 VARCHAR(20), O55 VARCHAR(20), O56 TEXT,
    O57 TEXT,
    UNIQUE (UserID, LocalAreaName)
);

USE WIAData;
DELIMITER //

-- frmNegVal: the user's local areas with their Table O values, in name order.
DROP PROCEDURE IF EXISTS spGetTableO //
CREATE PROCEDURE spGetTableO(IN pnUserID INT)
BEGIN
    SELECT t.* FROM TableO t WHERE t.UserID = pnUserID ORDER BY t.LocalAreaName, t.LocalAreaID;
END //

-- frmNegVal "Save O": stores the values typed for one of the user's local areas (the negotiated
-- levels, the customer satisfaction results, the other state indicators and the overall
-- status; the other values are calculated). pnRetValue 1 when saved.
DROP PROCEDURE IF EXISTS spUpdateTableO //
CREATE PROCEDURE spUpdateTableO(IN pnUserID INT, IN pnLocalAreaID INT,
    IN pcO9 VARCHAR(20), IN pcO10 VARCHAR(20), IN pcO11 VARCHAR(20), IN pcO12 VARCHAR(20), IN pcO13 VARCHAR(20), IN pcO15 VARCHAR(20),
    IN pcO17 VARCHAR(20), IN pcO19 VARCHAR(20), IN pcO21 VARCHAR(20), IN pcO23 VARCHAR(20), IN pcO25 VARCHAR(20), IN pcO27 VARCHAR(20),
    IN pcO29 VARCHAR(20), IN pcO31 VARCHAR(20), IN pcO33 VARCHAR(20), IN pcO35 VARCHAR(20), IN pcO37 VARCHAR(20), IN pcO39 VARCHAR(20),
    IN pcO41 VARCHAR(20), IN pcO43 VARCHAR(20), IN pcO45 VARCHAR(20), IN pcO47 VARCHAR(20), IN pcO49 VARCHAR(20), IN pcO50 VARCHAR(20),
    IN pcO51 VARCHAR(20), IN pcO52 VARCHAR(20), IN pcO53 VARCHAR(20), IN pcO54 VARCHAR(20), IN pcO55 VARCHAR(20), IN pcO56 TEXT,
    IN pcO57 TEXT,
    OUT pnRetValue INT)
BEGIN
    SET pnRetValue = 0;
    IF EXISTS (SELECT 1 FROM TableO WHERE LocalAreaID = pnLocalAreaID AND UserID = pnUserID) THEN
        UPDATE TableO t SET
        t.O9 = pcO9, t.O10 = pcO10, t.O11 = pcO11, t.O12 = pcO12, t.O13 = pcO13, t.O15 = pcO15,
        t.O17 = pcO17, t.O19 = pcO19, t.O21 = pcO21, t.O23 = pcO23, t.O25 = pcO25, t.O27 = pcO27,
        t.O29 = pcO29, t.O31 = pcO31, t.O33 = pcO33, t.O35 = pcO35, t.O37 = pcO37, t.O39 = pcO39,
        t.O41 = pcO41, t.O43 = pcO43, t.O45 = pcO45, t.O47 = pcO47, t.O49 = pcO49, t.O50 = pcO50,
        t.O51 = pcO51, t.O52 = pcO52, t.O53 = pcO53, t.O54 = pcO54, t.O55 = pcO55, t.O56 = pcO56,
        t.O57 = pcO57
        WHERE t.LocalAreaID = pnLocalAreaID;
        SET pnRetValue = 1;
    END IF;
END //

DELIMITER ;
USE ZalleTiaData;

-- WIA: Negotiated Values opens frmNegVal (NodeID 1000).
DELETE FROM TreeNodes WHERE FormName = 'frmNegVal';
INSERT INTO TreeNodes (NodeID, ApplicationID, ParentID, NodeName, FormName, FormType, SortOrder)
SELECT 1000, a.ApplicationID, root.NodeID, 'Negotiated Values', 'frmNegVal', 'FORM', 6
FROM Applications a
JOIN TreeNodes root ON root.ApplicationID = a.ApplicationID AND root.ParentID IS NULL
WHERE a.ApplicationAbbrv = 'WIA';
