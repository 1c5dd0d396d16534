-- ESIDB: the database objects that 001's given SQL uses and the LINQ to SQL mapping cannot make.
-- Common.CreateDataBase runs this file (named after the database it creates, beside
-- DataAccessLayer.dll) once, right after DataContext.CreateDatabase, one batch per GO line.

-- OwnerProject.Location: the project's map point, which OwnerProjectLayer.Save sets after an add
-- with "Set Location=geography::Point(lat,lng,4326)".
ALTER TABLE dbo.OwnerProject ADD Location geography NULL
GO

-- The letter-sending windows that ESIClass.CheckTimeLetter reads: the newest setting (highest ID)
-- whose ActiveDate (yyyy/mm/dd) has come allows letters from FromTime to EndTime (HH:MM); its
-- MW_HolidayInclude 2 also stops them on the days listed in SelnoFenCalander.
CREATE TABLE dbo.LetterSettingToSendTime (
    ID int NOT NULL IDENTITY PRIMARY KEY,
    ActiveDate nchar(10) NOT NULL,
    FromTime nvarchar(5) NOT NULL,
    EndTime nvarchar(5) NOT NULL,
    MW_HolidayInclude smallint NULL)
GO

-- The calendar's days off, one row a day, its date (yyyy/mm/dd) in FrsDescription.
CREATE TABLE dbo.SelnoFenCalander (
    ID int NOT NULL IDENTITY PRIMARY KEY,
    FrsDescription nchar(10) NOT NULL)
GO

-- SP_gas_calculate_ST_ByModule tariffType, capacity, 'unitNos', metraj, usageType, buildingType|NULL, city|NULL, module
-- (GasTariffLayer.GetTariffObjectByModuleNO; SP_gas_calculate_ST below passes no module).
-- One row, GasTariff (the ID of the GasTariff row) and ST (its value), or none when no tariff fits.
-- Reading of the callers and the tables:
--  * the row is the GasTariff of the tariff type (MW_GasTariffType) and the meter's capacity
--    (ModuleCapacity), whose metraj band FromMetraj..EndMetraj holds the metraj and whose band
--    FromFloor..EndFloor holds the number of units ('unitNos': the application's UnitCount, '1'
--    when it is empty), of the given city or of none (the city's own row first), and with a module
--    given, of that module's type (GasModule.BI_GasModuleType); among several, the newest
--    EffectiveDate (T-SQL knows no Persian calendar to compare it with today), then the newest row;
--  * ST is its StepOneValue + StepTwoValue + ExtraValue; where the usage type has a tariff of this
--    tariff type (BI_GasUsageTypeTariff.MW_GasUsageTariff, the newest EffectiveDate), its
--    PerValueForTariff is added once for each PerUnitForTariff units begun; the building type's
--    PercentOff (MW_BuildingType) is then taken off.
CREATE PROCEDURE dbo.SP_gas_calculate_ST_ByModule
    @MW_GasTariffType smallint, @ModuleCapacity float, @UnitNos nvarchar(255), @ModuleMetraj float,
    @BI_GasUsageType smallint, @MW_BuildingType smallint, @BI_City int, @GasModule decimal(36, 0)
AS
BEGIN
    DECLARE @Units int, @GasTariff decimal(36, 0), @ST int, @PerUnit int, @PerValue int, @PercentOff smallint
    SET @Units = CAST(@UnitNos AS int)
    SELECT TOP 1 @GasTariff = ID, @ST = StepOneValue + StepTwoValue + ExtraValue FROM dbo.GasTariff
    WHERE MW_GasTariffType = @MW_GasTariffType AND ModuleCapacity = @ModuleCapacity
        AND @ModuleMetraj BETWEEN FromMetraj AND EndMetraj AND @Units BETWEEN FromFloor AND EndFloor
        AND (BI_City = @BI_City OR BI_City IS NULL)
        AND (@GasModule IS NULL OR BI_GasModuleType = (SELECT BI_GasModuleType FROM dbo.GasModule WHERE ID = @GasModule))
    ORDER BY BI_City DESC, EffectiveDate DESC, ID DESC
    SELECT TOP 1 @PerUnit = PerUnitForTariff, @PerValue = PerValueForTariff FROM dbo.BI_GasUsageTypeTariff
    WHERE BI_GasUsageType = @BI_GasUsageType AND MW_GasUsageTariff = @MW_GasTariffType AND PerUnitForTariff > 0
    ORDER BY EffectiveDate DESC, ID DESC
    IF @PerUnit > 0
        SET @ST = @ST + (@Units + @PerUnit - 1) / @PerUnit * @PerValue
    SELECT @PercentOff = PercentOff FROM dbo.MW_BuildingType WHERE ID = @MW_BuildingType
    IF @PercentOff > 0
        SET @ST = @ST - @ST * @PercentOff / 100
    IF @GasTariff IS NOT NULL
        SELECT @GasTariff AS GasTariff, @ST AS ST
END
GO

-- SP_gas_calculate_ST tariffType, capacity, 'unitNos', metraj, usageType, buildingType|NULL, city|NULL
-- (GasTariffLayer.GetTariffObject, from UserApplicationGasModuleLayer.Save and
-- GasModuleTariffTypeHistoryLayer.Save): the same row and value as the by-module procedure, of any
-- module type, since no module is named.
CREATE PROCEDURE dbo.SP_gas_calculate_ST
    @MW_GasTariffType smallint, @ModuleCapacity float, @UnitNos nvarchar(255), @ModuleMetraj float,
    @BI_GasUsageType smallint, @MW_BuildingType smallint, @BI_City int
AS
BEGIN
    EXEC dbo.SP_gas_calculate_ST_ByModule @MW_GasTariffType, @ModuleCapacity, @UnitNos, @ModuleMetraj,
        @BI_GasUsageType, @MW_BuildingType, @BI_City, NULL
END
GO

-- SP_gas_delete_package id, user (GasPackageLayer.Save on Delete, which stamps the package with the
-- user and leaves the delete to this procedure): the package goes with what hangs on it, its
-- modules' links (GasModulePackage) and its reference history (GasPackageRefHistory); the
-- modules themselves stay. The user is already on the stamp the caller saved.
CREATE PROCEDURE dbo.SP_gas_delete_package
    @GasPackage decimal(36, 0), @UserID int
AS
BEGIN
    DELETE FROM dbo.GasModulePackage WHERE GasPackage = @GasPackage
    DELETE FROM dbo.GasPackageRefHistory WHERE GasPackage = @GasPackage
    DELETE FROM dbo.GasPackage WHERE ID = @GasPackage
END
GO

-- SP_GetNextMemberCoreforForcedPlan dateID, city, course, N'excluded IDs', metraj, called without
-- exec and read as a scalar by ESIClass.GetNextForcedEEJA (design task, MW_MemberTask 1): the ID of
-- the next member for a forced plan, none when no one fits. Reading: an active member
-- (MemberCore.MW_Validation 1) of the project's city (MemberCoreInfo.BI_City) holding a design
-- licence of the course (MemberCoreSpecialization, MW_MemberTask 1) whose capacity left holds the
-- metraj and whose least plan metraj (PlanMinMetraj) does not pass it, not in the comma-separated
-- excluded list; the next is the one with the fewest activities in that ESI course date
-- (MemberCoreActivity.ESICourseDate), the lowest ID among equals.
CREATE PROCEDURE dbo.SP_GetNextMemberCoreforForcedPlan
    @ESICourseDate int, @BI_City int, @MW_MemberCourse smallint, @NotMemberCore nvarchar(4000), @Metraj float
AS
BEGIN
    SELECT TOP 1 m.ID FROM dbo.MemberCore m
    INNER JOIN dbo.MemberCoreInfo i ON i.MemberCore = m.ID
    INNER JOIN dbo.MemberCoreSpecialization s ON s.MemberCore = m.ID
    WHERE m.MW_Validation = 1 AND i.BI_City = @BI_City AND s.MW_MemberCourse = @MW_MemberCourse
        AND s.MW_MemberTask = 1 AND s.LeftCapacity >= @Metraj AND (m.PlanMinMetraj IS NULL OR m.PlanMinMetraj <= @Metraj)
        AND CHARINDEX(',' + CAST(m.ID AS nvarchar(40)) + ',', ',' + @NotMemberCore + ',') = 0
    ORDER BY (SELECT COUNT(*) FROM dbo.MemberCoreActivity a WHERE a.MemberCore = m.ID AND a.ESICourseDate = @ESICourseDate), m.ID
END
GO

-- The 22 associations whose mapping says DeleteRule:="CASCADE": CreateDatabase made their foreign
-- keys (named after the association) without ON DELETE, so they are made again with it.
ALTER TABLE dbo.BookTechForm DROP CONSTRAINT BookTechFormTitle_BookTechForm
ALTER TABLE dbo.BookTechForm ADD CONSTRAINT BookTechFormTitle_BookTechForm FOREIGN KEY (BookTechFormTitle) REFERENCES dbo.BookTechFormTitle (ID) ON DELETE CASCADE
ALTER TABLE dbo.BookTechFormTitle DROP CONSTRAINT MemberCoreForm_BookTechFormTitle
ALTER TABLE dbo.BookTechFormTitle ADD CONSTRAINT MemberCoreForm_BookTechFormTitle FOREIGN KEY (MemberCoreForm) REFERENCES dbo.MemberCoreForm (ID) ON DELETE CASCADE
ALTER TABLE dbo.PlanOwnerStructureType DROP CONSTRAINT OwnerPlanRequest_PlanOwnerStructureType
ALTER TABLE dbo.PlanOwnerStructureType ADD CONSTRAINT OwnerPlanRequest_PlanOwnerStructureType FOREIGN KEY (OwnerPlanRequest) REFERENCES dbo.OwnerPlanRequest (ID) ON DELETE CASCADE
ALTER TABLE dbo.OwnerWitnessComplainant DROP CONSTRAINT OwnerComplainant_OwnerWitnessComplainant
ALTER TABLE dbo.OwnerWitnessComplainant ADD CONSTRAINT OwnerComplainant_OwnerWitnessComplainant FOREIGN KEY (OwnerComplainant) REFERENCES dbo.OwnerComplainant (ID) ON DELETE CASCADE
ALTER TABLE dbo.UserApplicationGasUnit DROP CONSTRAINT UserApplicationGasModule_UserApplicationGasUnit
ALTER TABLE dbo.UserApplicationGasUnit ADD CONSTRAINT UserApplicationGasModule_UserApplicationGasUnit FOREIGN KEY (UserApplicationGasModule) REFERENCES dbo.UserApplicationGasModule (ID) ON DELETE CASCADE
ALTER TABLE dbo.ProjectStructureType DROP CONSTRAINT ProjectNID_ProjectStructureType
ALTER TABLE dbo.ProjectStructureType ADD CONSTRAINT ProjectNID_ProjectStructureType FOREIGN KEY (ProjectNID) REFERENCES dbo.ProjectNID (ID) ON DELETE CASCADE
ALTER TABLE dbo.OwnerProjectNID DROP CONSTRAINT ProjectNID_OwnerProjectNID
ALTER TABLE dbo.OwnerProjectNID ADD CONSTRAINT ProjectNID_OwnerProjectNID FOREIGN KEY (ProjectNID) REFERENCES dbo.ProjectNID (ID) ON DELETE CASCADE
ALTER TABLE dbo.OwnerPlanProjectFile DROP CONSTRAINT OwnerPlanRequest_OwnerPlanProjectFile
ALTER TABLE dbo.OwnerPlanProjectFile ADD CONSTRAINT OwnerPlanRequest_OwnerPlanProjectFile FOREIGN KEY (OwnerPlanRequest) REFERENCES dbo.OwnerPlanRequest (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreActivitySanadSplit DROP CONSTRAINT MemberCoreActivitySanad_MemberCoreActivitySanadSplit
ALTER TABLE dbo.MemberCoreActivitySanadSplit ADD CONSTRAINT MemberCoreActivitySanad_MemberCoreActivitySanadSplit FOREIGN KEY (MemberCoreActivitySanad) REFERENCES dbo.MemberCoreActivitySanad (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreActivityAgent DROP CONSTRAINT MemberCoreActivity_MemberCoreActivityAgent
ALTER TABLE dbo.MemberCoreActivityAgent ADD CONSTRAINT MemberCoreActivity_MemberCoreActivityAgent FOREIGN KEY (MemberCoreActivity) REFERENCES dbo.MemberCoreActivity (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreActivityDetail DROP CONSTRAINT MemberCoreActivity_MemberCoreActivityDetail
ALTER TABLE dbo.MemberCoreActivityDetail ADD CONSTRAINT MemberCoreActivity_MemberCoreActivityDetail FOREIGN KEY (MemberCoreActivity) REFERENCES dbo.MemberCoreActivity (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreActivityRequest DROP CONSTRAINT MemberCoreActivitySanad_MemberCoreActivityRequest
ALTER TABLE dbo.MemberCoreActivityRequest ADD CONSTRAINT MemberCoreActivitySanad_MemberCoreActivityRequest FOREIGN KEY (MemberCoreActivitySanad) REFERENCES dbo.MemberCoreActivitySanad (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreCandidateInfo DROP CONSTRAINT MemberCoreSpecialization_MemberCoreCandidateInfo
ALTER TABLE dbo.MemberCoreCandidateInfo ADD CONSTRAINT MemberCoreSpecialization_MemberCoreCandidateInfo FOREIGN KEY (MemberCoreSpecialization) REFERENCES dbo.MemberCoreSpecialization (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreProjectGiftRegion DROP CONSTRAINT MemberCoreProjectGift_MemberCoreProjectGiftRegion
ALTER TABLE dbo.MemberCoreProjectGiftRegion ADD CONSTRAINT MemberCoreProjectGift_MemberCoreProjectGiftRegion FOREIGN KEY (MemberCoreProjectGift) REFERENCES dbo.MemberCoreProjectGift (ID) ON DELETE CASCADE
ALTER TABLE dbo.MemberCoreSanadExceptionTemplateOffice DROP CONSTRAINT MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateOffice
ALTER TABLE dbo.MemberCoreSanadExceptionTemplateOffice ADD CONSTRAINT MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateOffice FOREIGN KEY (MemberCoreSanadExceptionTemplate) REFERENCES dbo.MemberCoreSanadExceptionTemplate (ID) ON DELETE CASCADE
ALTER TABLE dbo.OwnerStructureType DROP CONSTRAINT OwnerProject_OwnerStructureType
ALTER TABLE dbo.OwnerStructureType ADD CONSTRAINT OwnerProject_OwnerStructureType FOREIGN KEY (OwnerProject) REFERENCES dbo.OwnerProject (ID) ON DELETE CASCADE
ALTER TABLE dbo.PlanDesignProjectNID DROP CONSTRAINT MemberCoreForm_PlanDesignProjectNID
ALTER TABLE dbo.PlanDesignProjectNID ADD CONSTRAINT MemberCoreForm_PlanDesignProjectNID FOREIGN KEY (MemberCoreForm) REFERENCES dbo.MemberCoreForm (ID) ON DELETE CASCADE
ALTER TABLE dbo.SelnoFenConditionReport DROP CONSTRAINT SelnoFenReport_SelnoFenConditionReport
ALTER TABLE dbo.SelnoFenConditionReport ADD CONSTRAINT SelnoFenReport_SelnoFenConditionReport FOREIGN KEY (SelnoFenReport) REFERENCES dbo.SelnoFenReport (ID) ON DELETE CASCADE
ALTER TABLE dbo.SelnoFenFormulaDetail DROP CONSTRAINT SelnoFenReport_SelnoFenFormulaDetail
ALTER TABLE dbo.SelnoFenFormulaDetail ADD CONSTRAINT SelnoFenReport_SelnoFenFormulaDetail FOREIGN KEY (SelnoFenReport) REFERENCES dbo.SelnoFenReport (ID) ON DELETE CASCADE
ALTER TABLE dbo.SelnoFenSelectReport DROP CONSTRAINT SelnoFenReport_SelnoFenSelectReport
ALTER TABLE dbo.SelnoFenSelectReport ADD CONSTRAINT SelnoFenReport_SelnoFenSelectReport FOREIGN KEY (SelnoFenReport) REFERENCES dbo.SelnoFenReport (ID) ON DELETE CASCADE
ALTER TABLE dbo.tblParvandeSaze DROP CONSTRAINT tblParvande_tblParvandeSaze
ALTER TABLE dbo.tblParvandeSaze ADD CONSTRAINT tblParvande_tblParvandeSaze FOREIGN KEY (ParvandeID) REFERENCES dbo.tblParvande (ParvandeID) ON DELETE CASCADE
ALTER TABLE dbo.tblParvandeTajhizatTasisat DROP CONSTRAINT tblParvande_tblParvandeTajhizatTasisat
ALTER TABLE dbo.tblParvandeTajhizatTasisat ADD CONSTRAINT tblParvande_tblParvandeTajhizatTasisat FOREIGN KEY (ParvandeID) REFERENCES dbo.tblParvande (ParvandeID) ON DELETE CASCADE
GO
