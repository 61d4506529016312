-- CSMS: the customer service database of RenriLor. Run it in an empty database.
-- Audit columns: intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate.
-- charStatus: A active, D deleted.

CREATE TABLE SysDGV (
    varCode NVARCHAR(100) NOT NULL,
    varName NVARCHAR(100) NOT NULL,
    varHeaderName NVARCHAR(100) NULL,
    intWidth INT NULL,
    varAlignment NVARCHAR(10) NULL,
    varDataType NVARCHAR(10) NULL,
    varColumnType NVARCHAR(10) NULL,
    varReadOnly NVARCHAR(10) NULL,
    varNullValue NVARCHAR(100) NULL,
    intSequence INT NULL,
    varHidden NVARCHAR(10) NULL,
    varFormat NVARCHAR(100) NULL,
    varDynamicWidth NVARCHAR(10) NULL
);

CREATE TABLE Sys_UserTbl (
    intID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    varLoginID NVARCHAR(50) NOT NULL,
    varName NVARCHAR(100) NULL,
    varPassword NVARCHAR(50) NULL,
    varIsAdmin NVARCHAR(1) NULL,
    varUserGroup NVARCHAR(50) NULL,
    charStatus CHAR(1) NOT NULL DEFAULT 'A',
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

CREATE TABLE Mas_AgentTbl (
    intID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    varCode NVARCHAR(50) NOT NULL,
    varName NVARCHAR(200) NULL,
    varTel NVARCHAR(50) NULL,
    charStatus CHAR(1) NOT NULL DEFAULT 'A',
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

CREATE TABLE Mas_ResponseTbl (
    intID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    varCode NVARCHAR(50) NOT NULL,
    varName NVARCHAR(200) NULL,
    charStatus CHAR(1) NOT NULL DEFAULT 'A',
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

CREATE TABLE Mas_CustomerTbl (
    intID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    varCode NVARCHAR(50) NOT NULL,
    varName NVARCHAR(200) NULL,
    varAddress1 NVARCHAR(200) NULL,
    varAddress2 NVARCHAR(200) NULL,
    varAddress3 NVARCHAR(200) NULL,
    varPostCode NVARCHAR(20) NULL,
    varStateCode NVARCHAR(20) NULL,
    varState NVARCHAR(100) NULL,
    varArea NVARCHAR(100) NULL,
    varTel_Home NVARCHAR(50) NULL,
    varTel_HP NVARCHAR(50) NULL,
    varTel_Office NVARCHAR(50) NULL,
    varAgentCode NVARCHAR(50) NULL,
    varModel NVARCHAR(100) NULL,
    varSerialNo NVARCHAR(100) NULL,
    varRemark NVARCHAR(1000) NULL,
    dtPurchaseDate DATETIME NULL,
    varEmail NVARCHAR(200) NULL,
    charStatus CHAR(1) NOT NULL DEFAULT 'A',
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

-- dtCreatedDate holds the date and time that the response or appointment is for.
CREATE TABLE Trx_ResponseHistoryTbl (
    intID INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    intCustomerID INT NOT NULL,
    intResponseID INT NOT NULL,
    varRemark NVARCHAR(MAX) NULL,
    charStatus CHAR(1) NOT NULL DEFAULT 'A',
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

CREATE TABLE Mas_CompanyProfileTbl (
    varName NVARCHAR(200) NULL,
    varRegNo NVARCHAR(100) NULL,
    varAddr NVARCHAR(1000) NULL,
    varContact NVARCHAR(200) NULL,
    intCreatedBy INT NULL,
    dtCreatedDate DATETIME NULL,
    intModifyBy INT NULL,
    dtModifyDate DATETIME NULL
);

-- The administrator a new database is logged into with: admin / admin.
INSERT INTO Sys_UserTbl (varLoginID, varName, varPassword, varIsAdmin, varUserGroup, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate)
VALUES ('admin', 'Administrator', 'admin', 'Y', 'ADMIN', 'A', 0, GETDATE(), 0, GETDATE());

-- Response 6 is the appointment (the legacy data migration files every appointment as 6).
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('ENQ', 'Enquiry', 'A', 0, GETDATE(), 0, GETDATE());
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('CMP', 'Complaint', 'A', 0, GETDATE(), 0, GETDATE());
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('SVC', 'Service', 'A', 0, GETDATE(), 0, GETDATE());
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('FUP', 'Follow Up', 'A', 0, GETDATE(), 0, GETDATE());
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('CLB', 'Callback', 'A', 0, GETDATE(), 0, GETDATE());
INSERT INTO Mas_ResponseTbl (varCode, varName, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate) VALUES ('APT', 'Appointment', 'A', 0, GETDATE(), 0, GETDATE());

INSERT INTO Mas_CompanyProfileTbl (varName, varRegNo, varAddr, varContact, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate)
VALUES ('Company Name', '', '', '', 0, GETDATE(), 0, GETDATE());
GO

-- @intID 0: update the agent with that code, or insert it. Otherwise update agent @intID.
CREATE PROCEDURE spMas_Agent_InsertUpdate
    @varCode NVARCHAR(50),
    @varName NVARCHAR(200),
    @varTel NVARCHAR(50),
    @intID INT,
    @intUserID INT
AS
UPDATE Mas_AgentTbl
SET varCode = @varCode, varName = @varName, varTel = @varTel, charStatus = 'A',
    intModifyBy = @intUserID, dtModifyDate = GETDATE()
WHERE (@intID <> 0 AND intID = @intID) OR (@intID = 0 AND varCode = @varCode);

INSERT INTO Mas_AgentTbl (varCode, varName, varTel, charStatus, intCreatedBy, dtCreatedDate, intModifyBy, dtModifyDate)
SELECT @varCode, @varName, @varTel, 'A', @intUserID, GETDATE(), @intUserID, GETDATE()
WHERE @intID = 0 AND NOT EXISTS (SELECT 1 FROM Mas_AgentTbl WHERE varCode = @varCode);

SELECT MAX(intID) AS intID FROM Mas_AgentTbl
WHERE (@intID <> 0 AND intID = @intID) OR (@intID = 0 AND varCode = @varCode);
GO

-- @intID 0: update the customer with that code, or insert it (an empty code always inserts).
-- Otherwise update customer @intID. Ends with the customer's intID.
CREATE PROCEDURE spMas_Customer_InsertUpdate
    @varCode NVARCHAR(50),
    @varName NVARCHAR(200),
    @varAddress1 NVARCHAR(200),
    @varAddress2 NVARCHAR(200),
    @varAddress3 NVARCHAR(200),
    @varPostCode NVARCHAR(20),
    @varStateCode NVARCHAR(20),
    @varState NVARCHAR(100),
    @varArea NVARCHAR(100),
    @varTel_Home NVARCHAR(50),
    @varTel_HP NVARCHAR(50),
    @varTel_Office NVARCHAR(50),
    @varAgentCode NVARCHAR(50),
    @varModel NVARCHAR(100),
    @varSerialNo NVARCHAR(100),
    @varRemark NVARCHAR(1000),
    @dtPurchaseDate DATETIME,
    @intID INT,
    @intUserID INT,
    @varEmail NVARCHAR(200)
AS
UPDATE Mas_CustomerTbl
SET varCode = @varCode, varName = @varName, varAddress1 = @varAddress1, varAddress2 = @varAddress2,
    varAddress3 = @varAddress3, varPostCode = @varPostCode, varStateCode = @varStateCode,
    varState = @varState, varArea = @varArea, varTel_Home = @varTel_Home, varTel_HP = @varTel_HP,
    varTel_Office = @varTel_Office, varAgentCode = @varAgentCode, varModel = @varModel,
    varSerialNo = @varSerialNo, varRemark = @varRemark, dtPurchaseDate = @dtPurchaseDate,
    varEmail = @varEmail, charStatus = 'A', intModifyBy = @intUserID, dtModifyDate = GETDATE()
WHERE (@intID <> 0 AND intID = @intID) OR (@intID = 0 AND @varCode <> '' AND varCode = @varCode);

INSERT INTO Mas_CustomerTbl (varCode, varName, varAddress1, varAddress2, varAddress3, varPostCode,
    varStateCode, varState, varArea, varTel_Home, varTel_HP, varTel_Office, varAgentCode, varModel,
    varSerialNo, varRemark, dtPurchaseDate, varEmail, charStatus, intCreatedBy, dtCreatedDate,
    intModifyBy, dtModifyDate)
SELECT @varCode, @varName, @varAddress1, @varAddress2, @varAddress3, @varPostCode,
    @varStateCode, @varState, @varArea, @varTel_Home, @varTel_HP, @varTel_Office, @varAgentCode, @varModel,
    @varSerialNo, @varRemark, @dtPurchaseDate, @varEmail, 'A', @intUserID, GETDATE(),
    @intUserID, GETDATE()
WHERE @intID = 0 AND (@varCode = '' OR NOT EXISTS (SELECT 1 FROM Mas_CustomerTbl WHERE varCode = @varCode));

SELECT MAX(intID) AS intID FROM Mas_CustomerTbl
WHERE (@intID <> 0 AND intID = @intID) OR (@intID = 0 AND varCode = @varCode);
GO

-- The appointments (response 6) on @dtDate of the customers of agent @intAgentID, by time.
CREATE PROCEDURE spRpt_Agent_Appointment_Select
    @intAgentID INT,
    @dtDate DATETIME
AS
SELECT c.varCode, c.varName,
    LTRIM(RTRIM(CONCAT(ISNULL(c.varAddress1, ''), ' ', ISNULL(c.varAddress2, ''), ' ', ISNULL(c.varAddress3, '')))) AS varAddress,
    c.varTel_Home, c.varRemark AS varRemarks,
    LEFT(CAST(CAST(h.dtCreatedDate AS TIME) AS NVARCHAR(8)), 5) AS varAppointmentTime,
    c.varModel AS varModerls, c.varSerialNo, c.dtPurchaseDate,
    ISNULL(u.varName, '') AS varUser, h.varRemark AS varComment
FROM Trx_ResponseHistoryTbl h
INNER JOIN Mas_CustomerTbl c ON c.intID = h.intCustomerID
INNER JOIN Mas_AgentTbl a ON a.varCode = c.varAgentCode
LEFT JOIN Sys_UserTbl u ON u.intID = h.intCreatedBy
WHERE a.intID = @intAgentID AND h.intResponseID = 6 AND h.charStatus = 'A'
    AND CAST(h.dtCreatedDate AS DATE) = CAST(@dtDate AS DATE)
ORDER BY h.dtCreatedDate;
GO
