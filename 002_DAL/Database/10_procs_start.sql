-- Procedures of starting and logging in: _User_Login, _User_Operations, _UsersSecurity_Get_ByGroup,
-- _Office_Operations, and the user name function the other procedures join through.
-- Parameter names are the DAL's without '@'; a parameter the DAL does not send arrives as NULL.
--
-- _User_Login answers one row; a failed login carries the negative code of Globals.LoginType in
-- UserRoleCode (and in ResutlMsg) and UserCode -1 (nobody to log off):
--   -2000 NotValid (no such login name, or a wrong password), -1000 notActiveUser,
--   -3000 MaxReached (MaxUsers other users are logged in already).
-- strMessage codes used by the *_Operations procedures of this file and of 11_procs_settings.sql:
--   '-100' added, '-200' updated, '-300' deleted (JudgesService and the screens test for "-300"),
--   '-1000' the name is taken already (nothing saved), '-400' not found, '-500' unknown operation.

DELIMITER $$

DROP FUNCTION IF EXISTS GetUserName $$
CREATE FUNCTION GetUserName(pUserCode INT) RETURNS VARCHAR(200) CHARSET utf8mb4
    READS SQL DATA
BEGIN
    RETURN (SELECT UserFullName FROM Users WHERE UserCode = pUserCode);
END $$

DROP PROCEDURE IF EXISTS _User_Login $$
CREATE PROCEDURE _User_Login(
    IN UserLoginName VARCHAR(100), IN UserPassword VARCHAR(200), IN MaxUsers INT,
    IN DatabaseName VARCHAR(200), IN UserEmail VARCHAR(200), IN LastTimeAccess DATETIME)
BEGIN
    DECLARE vCode INT DEFAULT NULL;
    DECLARE vPassword VARCHAR(200);
    DECLARE vActive INT;
    DECLARE vResult INT DEFAULT 0;

    SELECT u.UserCode, u.UserPassword, u.Active INTO vCode, vPassword, vActive
    FROM Users u WHERE u.UserLoginName = UserLoginName LIMIT 1;

    IF vCode IS NULL OR NOT (vPassword <=> UserPassword) THEN
        SET vResult = -2000;
    ELSEIF vActive <> 1 THEN
        SET vResult = -1000;
    ELSEIF IFNULL(MaxUsers, 0) > 0
        AND (SELECT COUNT(*) FROM Users o WHERE o.IsLoggedIn = 1 AND o.Active = 1 AND o.UserCode <> vCode) >= MaxUsers THEN
        SET vResult = -3000;
    END IF;

    IF vResult <> 0 THEN
        SELECT vResult AS UserRoleCode, -1 AS UserCode, NULL AS UserPassword, NULL AS UserFullName,
               NULL AS PartyCode, NULL AS GroupCode, NULL AS P_Mail, CAST(vResult AS CHAR) AS ResutlMsg;
    ELSE
        UPDATE Users u SET u.IsLoggedIn = 1, u.LastTimeAccess = IFNULL(LastTimeAccess, NOW())
        WHERE u.UserCode = vCode;
        INSERT INTO ActivityLog (APage, ADesc, ALinkCode, ACategory, ACreatedBy, ACreatedDate)
        VALUES ('LogIn', 'LogIn', CAST(vCode AS CHAR), 4, vCode, NOW());
        SELECT u.UserRoleCode, u.UserCode, u.UserPassword, u.UserFullName, u.PartyCode, u.GroupCode,
               u.UserEmail AS P_Mail, 'GoodLogin' AS ResutlMsg
        FROM Users u WHERE u.UserCode = vCode;
    END IF;
END $$

-- Opr: Add, Update, Delete, LogOff (MyApplication.ShutDownMGT), Select (the users with their codes).
DROP PROCEDURE IF EXISTS _User_Operations $$
CREATE PROCEDURE _User_Operations(
    IN Opr VARCHAR(50), IN UserCode INT, IN UserFullName VARCHAR(200), IN UserLoginName VARCHAR(100),
    IN Active INT, IN CreatedBy INT, IN LastUpdatedBy INT, IN LastUpdatedDate DATETIME,
    IN UserPassword VARCHAR(200), IN UserRoleCode INT, IN External_Type INT, IN PartyCode INT,
    IN GroupCode INT, IN LastTimeAccess DATETIME)
BEGIN
    DECLARE pCode INT DEFAULT UserCode;
    DECLARE pLogin VARCHAR(100) DEFAULT UserLoginName;
    DECLARE vRows INT;
    IF Opr = 'LogOff' THEN
        UPDATE Users u SET u.IsLoggedIn = 0, u.LastTimeAccess = IFNULL(LastTimeAccess, NOW()) WHERE u.UserCode = pCode;
        SET vRows = ROW_COUNT();
        INSERT INTO ActivityLog (APage, ADesc, ALinkCode, ACategory, ACreatedBy, ACreatedDate)
        VALUES ('LogOff', 'LogOff', CAST(pCode AS CHAR), 5, pCode, NOW());
        SELECT IF(vRows > 0, '-200', '-400') AS strMessage;
    ELSEIF Opr IN ('Add', 'Insert') THEN
        IF EXISTS (SELECT 1 FROM Users u WHERE u.UserLoginName = pLogin) THEN
            SELECT '-1000' AS strMessage;
        ELSE
            INSERT INTO Users (UserFullName, UserLoginName, UserPassword, UserRoleCode, External_Type, PartyCode,
                               GroupCode, Active, CreatedBy, LastUpdatedBy, LastUpdatedDate)
            VALUES (UserFullName, pLogin, UserPassword, IFNULL(UserRoleCode, 2), External_Type, PartyCode,
                    GroupCode, IFNULL(Active, 1), CreatedBy, IFNULL(LastUpdatedBy, CreatedBy), IFNULL(LastUpdatedDate, NOW()));
            SELECT '-100' AS strMessage;
        END IF;
    ELSEIF Opr = 'Update' THEN
        IF EXISTS (SELECT 1 FROM Users u WHERE u.UserLoginName = pLogin AND u.UserCode <> pCode) THEN
            SELECT '-1000' AS strMessage;
        ELSE
            UPDATE Users u SET u.UserFullName = UserFullName, u.UserLoginName = IFNULL(pLogin, u.UserLoginName),
                u.UserPassword = IF(IFNULL(UserPassword, '') = '', u.UserPassword, UserPassword),
                u.UserRoleCode = IFNULL(UserRoleCode, u.UserRoleCode), u.External_Type = External_Type,
                u.PartyCode = PartyCode, u.GroupCode = IFNULL(GroupCode, u.GroupCode), u.Active = IFNULL(Active, u.Active),
                u.LastUpdatedBy = LastUpdatedBy, u.LastUpdatedDate = IFNULL(LastUpdatedDate, NOW())
            WHERE u.UserCode = pCode;
            SELECT '-200' AS strMessage;
        END IF;
    ELSEIF Opr = 'Delete' THEN
        DELETE FROM Users WHERE Users.UserCode = pCode;
        SELECT IF(ROW_COUNT() > 0, '-300', '-400') AS strMessage;
    ELSE
        SELECT '-500' AS strMessage;
    END IF;
END $$

DROP PROCEDURE IF EXISTS _UsersSecurity_Get_ByGroup $$
CREATE PROCEDURE _UsersSecurity_Get_ByGroup(IN GroupCode INT)
BEGIN
    SELECT s.*, GetUserName(s.LastUpdatedBy) AS LastUpdatedByName
    FROM UserSecurity s WHERE s.GroupCode = GroupCode;
END $$

-- Opr: Select (the office's one row), Update (saves it).
DROP PROCEDURE IF EXISTS _Office_Operations $$
CREATE PROCEDURE _Office_Operations(
    IN Opr VARCHAR(50), IN OfficeName VARCHAR(200), IN OfficeNameTwo VARCHAR(200), IN OfficeAddress VARCHAR(400),
    IN OfficeMainLawer VARCHAR(200), IN OfficeNoOne VARCHAR(50), IN OfficeNoTwo VARCHAR(50), IN OfficeNoThree VARCHAR(50),
    IN OfficeMobileOne VARCHAR(50), IN OfficeMobileTwo VARCHAR(50), IN OfficeFax VARCHAR(50), IN OfficeEmail VARCHAR(200),
    IN OfficeWebSite VARCHAR(200), IN OfficePBox VARCHAR(50), IN OfficePBoxCode VARCHAR(50))
BEGIN
    IF NOT EXISTS (SELECT 1 FROM Office) THEN
        INSERT INTO Office (OfficeName) VALUES ('');
    END IF;
    IF Opr IN ('Update', 'Add') THEN
        UPDATE Office o SET o.OfficeName = OfficeName, o.OfficeNameTwo = OfficeNameTwo, o.OfficeAddress = OfficeAddress,
            o.OfficeMainLawer = OfficeMainLawer, o.OfficeNoOne = OfficeNoOne, o.OfficeNoTwo = OfficeNoTwo,
            o.OfficeNoThree = OfficeNoThree, o.OfficeMobileOne = OfficeMobileOne, o.OfficeMobileTwo = OfficeMobileTwo,
            o.OfficeFax = OfficeFax, o.OfficeEmail = OfficeEmail, o.OfficeWebSite = OfficeWebSite,
            o.OfficePBox = OfficePBox, o.OfficePBoxCode = OfficePBoxCode;
    END IF;
    SELECT o.OfficeName, o.OfficeNameTwo, o.OfficeAddress, o.OfficeMainLawer, o.OfficeNoOne, o.OfficeNoTwo,
           o.OfficeNoThree, o.OfficeMobileOne, o.OfficeMobileTwo, o.OfficeFax, o.OfficeEmail, o.OfficeWebSite,
           o.OfficePBox, o.OfficePBoxCode
    FROM Office o ORDER BY o.OfficeCode LIMIT 1;
END $$

DELIMITER ;
