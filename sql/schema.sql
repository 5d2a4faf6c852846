-- The back office database: the tables, procedures and functions that the service, the import
-- interfaces and the insurance sending use.

CREATE TABLE istLog (
    log_UniId int IDENTITY(1,1) PRIMARY KEY,
    log_Date datetime NOT NULL,
    log_EventId int NOT NULL,
    log_Form nvarchar(100) NULL,
    log_LogicalTable nvarchar(max) NULL,
    log_InstanceId nvarchar(100) NULL,
    log_InstanceId2 nvarchar(200) NULL,
    log_Remark nvarchar(200) NULL
)
GO

CREATE TABLE istTravelAgency (
    trag_UniId int IDENTITY(1,1) PRIMARY KEY,
    trag_Name nvarchar(100) NOT NULL,
    trag_UID nvarchar(20) NOT NULL,
    trag_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istClient (
    client_TechId int IDENTITY(1,1) PRIMARY KEY,
    client_Name nvarchar(100) NOT NULL,
    client_trag_UniId int NULL,
    client_Organizer bit NOT NULL DEFAULT 0,
    client_Reseller bit NOT NULL DEFAULT 0,
    client_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istUser (
    user_TechId int IDENTITY(1,1) PRIMARY KEY,
    user_Name nvarchar(50) NOT NULL,
    user_office_TechId int NOT NULL,
    user_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istCenter (
    center_UniId int IDENTITY(1,1) PRIMARY KEY,
    center_Name nvarchar(100) NOT NULL,
    center_trag_UniId int NULL,
    center_ImportUser_TechId int NULL,
    center_IndividualCatalogCode nvarchar(20) NOT NULL DEFAULT '',
    center_InsuranceSending bit NOT NULL DEFAULT 0,
    center_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istCenterSettings (
    centerset_UniId int IDENTITY(1,1) PRIMARY KEY,
    center_AdvancementPercent int NOT NULL DEFAULT 0,
    center_AdvancementDateDifference int NOT NULL DEFAULT 0,
    center_GeneralProfit decimal(12,2) NOT NULL DEFAULT 0
)
GO

CREATE TABLE istCenterInsuranceSending (
    center_ObtevioID nvarchar(50) NOT NULL,
    center_ObtevioWSUsername nvarchar(50) NOT NULL,
    center_ObtevioWSPassword nvarchar(50) NOT NULL,
    center_ObtevioWSIsTest bit NOT NULL DEFAULT 1,
    center_ObtevioWSClientCode nvarchar(50) NOT NULL
)
GO

CREATE TABLE istCurrency (
    curr_UniId int IDENTITY(1,1) PRIMARY KEY,
    curr_Name nvarchar(10) NOT NULL,
    curr_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istCountry (
    country_UniId int IDENTITY(1,1) PRIMARY KEY,
    country_Code nvarchar(5) NOT NULL,
    country_NameHun nvarchar(100) NOT NULL,
    country_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istProgram (
    prog_UniId int IDENTITY(1,1) PRIMARY KEY,
    prog_Name nvarchar(100) NOT NULL,
    prog_Code nvarchar(20) NOT NULL DEFAULT '',
    prog_country_UniId int NULL,
    prog_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istPositionNumberOption (
    posnumop_UniId int PRIMARY KEY,
    posnumop_Name nvarchar(50) NOT NULL,
    posnumop_Number int NOT NULL
)
GO

CREATE TABLE istInsuranceProduct (
    insprod_UniId int IDENTITY(1,1) PRIMARY KEY,
    insprod_insco_TechId int NOT NULL,
    insprod_Name nvarchar(100) NOT NULL,
    insprod_DeliveryCode int NOT NULL,
    insprod_Cancellation bit NOT NULL DEFAULT 0
)
GO

-- The family name: the part of a full name before the first separator.
CREATE FUNCTION dbo.Obtevio_BiztositottVezetekNev (@name nvarchar(200), @separator nvarchar(5))
RETURNS nvarchar(200)
AS
BEGIN
    RETURN CASE WHEN CHARINDEX(@separator, LTRIM(@name)) > 0 THEN LEFT(LTRIM(@name), CHARINDEX(@separator, LTRIM(@name)) - 1) ELSE LTRIM(@name) END
END
GO

-- The given name: what follows the first separator of a full name.
CREATE FUNCTION dbo.Obtevio_BiztositottKeresztNev (@name nvarchar(200), @separator nvarchar(5))
RETURNS nvarchar(200)
AS
BEGIN
    RETURN CASE WHEN CHARINDEX(@separator, LTRIM(@name)) > 0 THEN LTRIM(SUBSTRING(LTRIM(@name), CHARINDEX(@separator, LTRIM(@name)) + 1, 200)) ELSE '' END
END
GO

CREATE PROCEDURE istPositionNumberOptionSP_Select
AS
BEGIN
    SELECT posnumop_UniId, posnumop_Name, posnumop_Number FROM istPositionNumberOption;
END
GO

-- Returns the program of that name, creating it first when there is none.
CREATE PROCEDURE mwProgramSP_Insert @prog_Name nvarchar(100), @prog_Code nvarchar(20), @country_Code nvarchar(5)
AS
BEGIN
    INSERT INTO istProgram (prog_Name, prog_Code, prog_country_UniId, prog_SysActive)
        SELECT @prog_Name, @prog_Code, (SELECT country_UniId FROM istCountry WHERE country_Code = @country_Code), 1
        WHERE NOT EXISTS (SELECT prog_UniId FROM istProgram WHERE prog_SysActive = 1 AND prog_Name = @prog_Name);
    SELECT prog_UniId FROM istProgram WHERE prog_SysActive = 1 AND prog_Name = @prog_Name;
END
GO

CREATE TABLE istReservation (
    res_UniId int IDENTITY(1,1) PRIMARY KEY,
    res_TechId int NULL,
    res_SysActive bit NOT NULL DEFAULT 1,
    res_resstat_UniId int NULL,
    res_restype_UniId int NULL,
    res_client_TechId_TourOperator int NULL,
    res_client_TechId_Sales int NULL,
    res_curr_UniId int NULL,
    res_user_TechId int NULL,
    res_office_TechId int NULL,
    res_program_UniId int NULL,
    res_Number nvarchar(10) NULL,
    res_SubNumber nvarchar(50) NULL,
    res_PositionNumber nvarchar(50) NULL,
    res_DateFrom datetime NULL,
    res_DateTo datetime NULL,
    res_ConditionalDate datetime NULL,
    res_DeadlineDate datetime NULL,
    res_Adult tinyint NULL,
    res_Child tinyint NULL,
    res_Infant tinyint NULL,
    res_Comment nvarchar(2000) NULL,
    res_ClientName nvarchar(50) NULL,
    res_ClientPostCode nvarchar(8) NULL,
    res_ClientCity nvarchar(50) NULL,
    res_ClientAddress nvarchar(100) NULL,
    res_ClientCountry_UniId int NULL,
    res_ClientPhone nvarchar(20) NULL,
    res_ClientMobile nvarchar(20) NULL,
    res_ClientMail nvarchar(100) NULL,
    res_Accomodation nvarchar(50) NULL,
    res_AdvancementPercent int NULL,
    res_AdvancementDateDifference int NULL,
    res_Price decimal(12,2) NULL,
    res_Brokerage decimal(12,2) NULL,
    res_InsurancePrice decimal(12,2) NULL,
    res_InsurancePrice2 decimal(12,2) NULL,
    res_ClientTaxNumber nvarchar(50) NULL,
    res_WebReservationNumber nvarchar(50) NULL,
    res_WebReservationId nvarchar(50) NULL
)
GO

CREATE TABLE istReservationTurn (
    resturn_UniId int IDENTITY(1,1) PRIMARY KEY,
    resturn_res_TechId int NOT NULL,
    resturn_Name nvarchar(50) NULL,
    resturn_DateFrom datetime NULL,
    resturn_DateTo datetime NULL,
    resturn_SysActive bit NOT NULL DEFAULT 1,
    resturn_HeadCount int NULL
)
GO

CREATE TABLE istReservationDetail (
    resdet_UniId int IDENTITY(1,1) PRIMARY KEY,
    resdet_res_TechId int NOT NULL,
    resdet_resturn_UniId int NOT NULL,
    resdet_Name nvarchar(100) NULL,
    resdet_PriceGross decimal(12,2) NULL,
    resdet_Brokerage decimal(12,2) NULL,
    resdet_Person int NULL,
    resdet_Amount int NULL,
    resdet_unittype_UniId int NULL,
    resdet_ServiceTypeCode nvarchar(1) NULL,
    resdet_GeneralProfit decimal(12,2) NULL,
    resdet_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istReservationPassenger (
    respass_UniId int IDENTITY(1,1) PRIMARY KEY,
    respass_pass_TechId int NULL,
    respass_res_TechId int NOT NULL,
    respass_Name nvarchar(100) NULL,
    respass_DateOfBirth datetime NULL,
    respass_Main bit NOT NULL DEFAULT 0,
    respass_SysActive bit NOT NULL DEFAULT 1
)
GO

CREATE TABLE istReservationPassengerTurn (
    respassturn_UniId int IDENTITY(1,1) PRIMARY KEY,
    respassturn_res_TechId int NOT NULL,
    respassturn_resturn_UniId int NOT NULL,
    respassturn_respass_UniId int NOT NULL
)
GO

CREATE TABLE istCashRegister (
    cashreg_UniId int IDENTITY(1,1) PRIMARY KEY,
    cashreg_Name nvarchar(50) NOT NULL,
    cashreg_curr_UniId int NOT NULL,
    cashreg_Web bit NOT NULL DEFAULT 0,
    cashreg_InOut int NOT NULL DEFAULT 1
)
GO

CREATE TABLE istCashReceipt (
    cashrec_UniId int IDENTITY(1,1) PRIMARY KEY,
    cashrec_Number nvarchar(20) NULL,
    cashrec_cashreg_UniId int NOT NULL,
    cashrec_office_TechId int NULL,
    cashrec_user_TechId int NULL,
    cashrec_res_TechId int NULL,
    cashrec_Name nvarchar(50) NULL,
    cashrec_curr_UniId int NOT NULL,
    cashrec_PriceSum decimal(12,2) NULL,
    cashrec_BankReceiptNumber nvarchar(50) NULL,
    cashrec_BankReceiptDate datetime NULL,
    cashrec_WebCashReceiptId nvarchar(50) NULL
)
GO

CREATE PROCEDURE mwReservationSP_Select @MaxRowsInPage int, @CurrentPage int, @Filter nvarchar(50), @res_restype_UniId int
AS
BEGIN
    SELECT * FROM istReservation WHERE res_SysActive = 1 AND (@res_restype_UniId IS NULL OR res_restype_UniId = @res_restype_UniId);
END
GO

-- A new reservation gets its own id as its TechId and its number when none is given.
CREATE PROCEDURE mwReservationSP_Insert @res_TechId int, @res_client_TechId_TourOperator int, @res_client_TechId_Sales int, @res_curr_UniId int,
    @res_user_TechId int, @res_office_TechId int, @res_resstat_UniId int, @res_restype_UniId int, @res_program_UniId int, @res_Number nvarchar(10),
    @res_SubNumber nvarchar(50), @res_PositionNumber nvarchar(50), @res_DateFrom datetime, @res_DateTo datetime, @res_ConditionalDate datetime,
    @res_DeadlineDate datetime, @res_Adult tinyint, @res_Child tinyint, @res_Infant tinyint, @res_Comment nvarchar(2000), @res_ClientName nvarchar(50),
    @res_ClientPostCode nvarchar(8), @res_ClientCity nvarchar(50), @res_ClientAddress nvarchar(100), @res_ClientCountry_UniId int,
    @res_ClientPhone nvarchar(20), @res_ClientMobile nvarchar(20), @res_ClientMail nvarchar(100), @res_Accomodation nvarchar(50),
    @res_AdvancementPercent int, @res_AdvancementDateDifference int, @res_Price decimal(12,2), @res_Brokerage decimal(12,2),
    @res_ClientTaxNumber nvarchar(50), @res_WebReservationNumber nvarchar(50), @res_WebReservationId nvarchar(50)
AS
BEGIN
    INSERT INTO istReservation (res_TechId, res_client_TechId_TourOperator, res_client_TechId_Sales, res_curr_UniId, res_user_TechId, res_office_TechId,
        res_resstat_UniId, res_restype_UniId, res_program_UniId, res_Number, res_SubNumber, res_PositionNumber, res_DateFrom, res_DateTo,
        res_ConditionalDate, res_DeadlineDate, res_Adult, res_Child, res_Infant, res_Comment, res_ClientName, res_ClientPostCode, res_ClientCity,
        res_ClientAddress, res_ClientCountry_UniId, res_ClientPhone, res_ClientMobile, res_ClientMail, res_Accomodation, res_AdvancementPercent,
        res_AdvancementDateDifference, res_Price, res_Brokerage, res_ClientTaxNumber, res_WebReservationNumber, res_WebReservationId)
    VALUES (@res_TechId, @res_client_TechId_TourOperator, @res_client_TechId_Sales, @res_curr_UniId, @res_user_TechId, @res_office_TechId,
        @res_resstat_UniId, @res_restype_UniId, @res_program_UniId, @res_Number, @res_SubNumber, @res_PositionNumber, @res_DateFrom, @res_DateTo,
        @res_ConditionalDate, @res_DeadlineDate, @res_Adult, @res_Child, @res_Infant, @res_Comment, @res_ClientName, @res_ClientPostCode, @res_ClientCity,
        @res_ClientAddress, @res_ClientCountry_UniId, @res_ClientPhone, @res_ClientMobile, @res_ClientMail, @res_Accomodation, @res_AdvancementPercent,
        @res_AdvancementDateDifference, @res_Price, @res_Brokerage, @res_ClientTaxNumber, @res_WebReservationNumber, @res_WebReservationId);
    UPDATE istReservation SET res_TechId = ISNULL(res_TechId, res_UniId), res_Number = ISNULL(res_Number, CAST(res_UniId AS nvarchar(10))),
        res_SubNumber = ISNULL(res_SubNumber, '1') WHERE res_UniId = SCOPE_IDENTITY();
    SELECT * FROM istReservation WHERE res_UniId = SCOPE_IDENTITY();
END
GO

CREATE PROCEDURE mwReservationSP_Update @Original_res_UniId int, @res_UniId int, @res_TechId int, @res_client_TechId_TourOperator int,
    @res_client_TechId_Sales int, @res_curr_UniId int, @res_program_UniId int, @res_Number nvarchar(10), @res_PositionNumber nvarchar(50),
    @res_DateFrom datetime, @res_DateTo datetime, @res_ConditionalDate datetime, @res_DeadlineDate datetime, @res_Adult tinyint, @res_Child tinyint,
    @res_Infant tinyint, @res_Comment nvarchar(2000), @res_ClientName nvarchar(50), @res_ClientPostCode nvarchar(8), @res_ClientCity nvarchar(50),
    @res_ClientAddress nvarchar(100), @res_ClientCountry_UniId int, @res_ClientPhone nvarchar(20), @res_ClientMobile nvarchar(20),
    @res_ClientMail nvarchar(100), @res_Accomodation nvarchar(50), @res_Price decimal(12,2), @res_Brokerage decimal(12,2),
    @res_ClientTaxNumber nvarchar(50), @res_WebReservationNumber nvarchar(50), @res_WebReservationId nvarchar(50),
    @res_InsurancePrice decimal(12,2), @res_InsurancePrice2 decimal(12,2)
AS
BEGIN
    UPDATE istReservation SET res_TechId = @res_TechId, res_client_TechId_TourOperator = @res_client_TechId_TourOperator,
        res_client_TechId_Sales = @res_client_TechId_Sales, res_curr_UniId = @res_curr_UniId, res_program_UniId = @res_program_UniId,
        res_Number = @res_Number, res_PositionNumber = @res_PositionNumber, res_DateFrom = @res_DateFrom, res_DateTo = @res_DateTo,
        res_ConditionalDate = @res_ConditionalDate, res_DeadlineDate = @res_DeadlineDate, res_Adult = @res_Adult, res_Child = @res_Child,
        res_Infant = @res_Infant, res_Comment = @res_Comment, res_ClientName = @res_ClientName, res_ClientPostCode = @res_ClientPostCode,
        res_ClientCity = @res_ClientCity, res_ClientAddress = @res_ClientAddress, res_ClientCountry_UniId = @res_ClientCountry_UniId,
        res_ClientPhone = @res_ClientPhone, res_ClientMobile = @res_ClientMobile, res_ClientMail = @res_ClientMail,
        res_Accomodation = @res_Accomodation, res_Price = @res_Price, res_Brokerage = @res_Brokerage, res_ClientTaxNumber = @res_ClientTaxNumber,
        res_WebReservationNumber = @res_WebReservationNumber, res_WebReservationId = @res_WebReservationId,
        res_InsurancePrice = @res_InsurancePrice, res_InsurancePrice2 = @res_InsurancePrice2
    WHERE res_UniId = @Original_res_UniId;
    SELECT * FROM istReservation WHERE res_UniId = @res_UniId;
END
GO

CREATE PROCEDURE istReservationTurnSP_Select @resturn_res_TechId int
AS
BEGIN
    SELECT * FROM istReservationTurn WHERE resturn_SysActive = 1 AND resturn_res_TechId = @resturn_res_TechId;
END
GO

CREATE PROCEDURE istReservationTurnSP_Insert @resturn_res_TechId int, @resturn_Name nvarchar(50), @resturn_DateFrom datetime, @resturn_DateTo datetime,
    @resturn_SysActive bit, @resturn_HeadCount int
AS
BEGIN
    INSERT INTO istReservationTurn (resturn_res_TechId, resturn_Name, resturn_DateFrom, resturn_DateTo, resturn_SysActive, resturn_HeadCount)
    VALUES (@resturn_res_TechId, @resturn_Name, @resturn_DateFrom, @resturn_DateTo, @resturn_SysActive, @resturn_HeadCount);
    SELECT * FROM istReservationTurn WHERE resturn_UniId = SCOPE_IDENTITY();
END
GO

CREATE PROCEDURE istReservationTurnSP_Delete @Original_resturn_UniId int
AS
BEGIN
    DELETE FROM istReservationTurn WHERE resturn_UniId = @Original_resturn_UniId;
END
GO

CREATE PROCEDURE istReservationDetailSP_Select @resdet_res_TechId int
AS
BEGIN
    SELECT * FROM istReservationDetail WHERE resdet_SysActive = 1 AND resdet_res_TechId = @resdet_res_TechId;
END
GO

CREATE PROCEDURE istReservationDetailSP_Insert @resdet_res_TechId int, @resdet_resturn_UniId int, @resdet_Name nvarchar(100), @resdet_PriceGross decimal(12,2),
    @resdet_Brokerage decimal(12,2), @resdet_Person int, @resdet_Amount int, @resdet_unittype_UniId int, @resdet_ServiceTypeCode nvarchar(1),
    @resdet_GeneralProfit decimal(12,2)
AS
BEGIN
    INSERT INTO istReservationDetail (resdet_res_TechId, resdet_resturn_UniId, resdet_Name, resdet_PriceGross, resdet_Brokerage, resdet_Person,
        resdet_Amount, resdet_unittype_UniId, resdet_ServiceTypeCode, resdet_GeneralProfit)
    VALUES (@resdet_res_TechId, @resdet_resturn_UniId, @resdet_Name, @resdet_PriceGross, @resdet_Brokerage, @resdet_Person,
        @resdet_Amount, @resdet_unittype_UniId, @resdet_ServiceTypeCode, @resdet_GeneralProfit);
    SELECT * FROM istReservationDetail WHERE resdet_UniId = SCOPE_IDENTITY();
END
GO

CREATE PROCEDURE istReservationDetailSP_Delete @Original_resdet_UniId int
AS
BEGIN
    DELETE FROM istReservationDetail WHERE resdet_UniId = @Original_resdet_UniId;
END
GO

CREATE PROCEDURE mwReservationPassengerSP_Select @respass_res_TechId int
AS
BEGIN
    SELECT * FROM istReservationPassenger WHERE respass_SysActive = 1 AND respass_res_TechId = @respass_res_TechId;
END
GO

CREATE PROCEDURE mwReservationPassengerSP_Insert @respass_pass_TechId int, @respass_res_TechId int, @respass_Name nvarchar(100), @respass_DateOfBirth datetime,
    @respass_Main bit
AS
BEGIN
    INSERT INTO istReservationPassenger (respass_pass_TechId, respass_res_TechId, respass_Name, respass_DateOfBirth, respass_Main)
    VALUES (@respass_pass_TechId, @respass_res_TechId, @respass_Name, @respass_DateOfBirth, @respass_Main);
    SELECT * FROM istReservationPassenger WHERE respass_UniId = SCOPE_IDENTITY();
END
GO

CREATE PROCEDURE istReservationPassengerSP_Delete @Original_respass_UniId int
AS
BEGIN
    DELETE FROM istReservationPassenger WHERE respass_UniId = @Original_respass_UniId;
END
GO

CREATE PROCEDURE istReservationPassengerTurnSP_Select @respassturn_res_TechId int
AS
BEGIN
    SELECT * FROM istReservationPassengerTurn WHERE respassturn_res_TechId = @respassturn_res_TechId;
END
GO

CREATE PROCEDURE istReservationPassengerTurnSP_Insert @respassturn_res_TechId int, @respassturn_resturn_UniId int, @respassturn_respass_UniId int
AS
BEGIN
    INSERT INTO istReservationPassengerTurn (respassturn_res_TechId, respassturn_resturn_UniId, respassturn_respass_UniId)
    VALUES (@respassturn_res_TechId, @respassturn_resturn_UniId, @respassturn_respass_UniId);
    SELECT * FROM istReservationPassengerTurn WHERE respassturn_UniId = SCOPE_IDENTITY();
END
GO

CREATE PROCEDURE istReservationPassengerTurnSP_Delete @Original_respassturn_UniId int
AS
BEGIN
    DELETE FROM istReservationPassengerTurn WHERE respassturn_UniId = @Original_respassturn_UniId;
END
GO

-- A new receipt gets its number from its id.
CREATE PROCEDURE mwCashreceiptSP_Insert @cashrec_cashreg_UniId int, @cashrec_office_TechId int, @cashrec_user_TechId int, @cashrec_res_TechId int,
    @cashrec_Name nvarchar(50), @cashrec_curr_UniId int, @cashrec_PriceSum decimal(12,2), @cashrec_BankReceiptNumber nvarchar(50),
    @cashrec_BankReceiptDate datetime, @cashrec_WebCashReceiptId nvarchar(50)
AS
BEGIN
    INSERT INTO istCashReceipt (cashrec_cashreg_UniId, cashrec_office_TechId, cashrec_user_TechId, cashrec_res_TechId, cashrec_Name, cashrec_curr_UniId,
        cashrec_PriceSum, cashrec_BankReceiptNumber, cashrec_BankReceiptDate, cashrec_WebCashReceiptId)
    VALUES (@cashrec_cashreg_UniId, @cashrec_office_TechId, @cashrec_user_TechId, @cashrec_res_TechId, @cashrec_Name, @cashrec_curr_UniId,
        @cashrec_PriceSum, @cashrec_BankReceiptNumber, @cashrec_BankReceiptDate, @cashrec_WebCashReceiptId);
    UPDATE istCashReceipt SET cashrec_Number = CAST(cashrec_UniId AS nvarchar(20)) WHERE cashrec_UniId = SCOPE_IDENTITY();
    SELECT * FROM istCashReceipt WHERE cashrec_UniId = SCOPE_IDENTITY();
END
GO

CREATE TABLE istInsurance (
    ins_UniId int IDENTITY(1,1) PRIMARY KEY,
    ins_SysActive bit NOT NULL DEFAULT 1,
    ins_insprod_UniId int NOT NULL,
    ins_subprod_UniId int NOT NULL DEFAULT 0,
    ins_ClientName nvarchar(100) NOT NULL,
    ins_ClientMotherName nvarchar(100) NOT NULL DEFAULT '',
    ins_ClientDateOfBirth datetime NULL,
    ins_ClientTAXNumber nvarchar(20) NOT NULL DEFAULT '',
    ins_clientcountry_UniId int NOT NULL,
    ins_ClientCity nvarchar(50) NOT NULL DEFAULT '',
    ins_ClientPostCode nvarchar(10) NOT NULL DEFAULT '',
    ins_ClientAddress nvarchar(100) NOT NULL DEFAULT '',
    ins_ClientEmail nvarchar(100) NOT NULL DEFAULT '',
    ins_CouponCode nvarchar(20) NOT NULL DEFAULT '',
    ins_DateFrom datetime NOT NULL,
    ins_DateTo datetime NOT NULL,
    ins_PriceBase decimal(12,2) NOT NULL DEFAULT 0,
    ins_BookingDate datetime NULL,
    ins_PolicyNumber nvarchar(50) NULL,
    ins_PolicyPdf varbinary(max) NULL,
    ins_CoverPdf varbinary(max) NULL
)
GO

CREATE TABLE istInsuranceDetail (
    insdet_UniId int IDENTITY(1,1) PRIMARY KEY,
    insdet_ins_UniId int NOT NULL,
    insdet_Name nvarchar(100) NOT NULL,
    insdet_MotherName nvarchar(100) NOT NULL DEFAULT '',
    insdet_DateOfBirth datetime NULL,
    insdet_Nationality nvarchar(50) NOT NULL DEFAULT '',
    insdet_PassportType int NOT NULL DEFAULT 1,
    insdet_PassportNumber nvarchar(20) NOT NULL DEFAULT '',
    insdet_country_UniId int NOT NULL,
    insdet_City nvarchar(50) NOT NULL DEFAULT '',
    insdet_Address nvarchar(100) NOT NULL DEFAULT '',
    insdet_PostCode nvarchar(10) NOT NULL DEFAULT '',
    insdet_Car bit NOT NULL DEFAULT 0,
    insdet_CarPlate nvarchar(10) NOT NULL DEFAULT '',
    insdet_TrafficPutDate nvarchar(10) NOT NULL DEFAULT ''
)
GO

-- The additions (Enums.Insurance.ObtevioAddition) offered with an insurance, and whether chosen.
CREATE TABLE istInsuranceAddition (
    insadd_ins_UniId int NOT NULL,
    insadd_UniId int NOT NULL,
    selected bit NOT NULL DEFAULT 0
)
GO
