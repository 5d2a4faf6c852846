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
