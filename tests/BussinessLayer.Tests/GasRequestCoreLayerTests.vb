Imports BussinessLayer
Imports DataAccessLayer

Public Class GasRequestCoreLayerTests
    Public Sub New()
        TestDatabase.Open()
        For Each t In {"MW_BuildingType 1", "MW_GasModuleStep 1", "MW_GasTariffType 1", "BI_GasResponseType 1"}
            TestDatabase.Lookup(t.Split(" "c)(0), CInt(t.Split(" "c)(1)))
        Next
    End Sub

    ''' <summary>A gas request of its own, with no modules, whose stored total is pPayValue.</summary>
    Friend Shared Function AddGasRequest(ByVal db As DataModelDataContext, ByVal pPayValue As Integer?) As GasRequestCore
        db.ExecuteCommand("insert into MW_GasReportBranchType(ID, Description, MW_GasRequestType) select 1, N'شاخه', 1 where not exists (select 1 from MW_GasReportBranchType where ID=1)")
        Dim Member As New MemberCore With {.Description = "مجری"}
        db.MemberCores.InsertOnSubmit(Member)
        db.SubmitChanges()
        Dim Region As New BI_GasRegion With {.Description = "منطقه"}
        Dim Core As New GasRequestCore With {.RequestNO = 1, .RequestCount = 1, .Creator = 1, .CreatedDate = GeneralObject.Today(), .IP = "127.0.0.1",
            .MW_BuildingType = 1, .MW_GasRequestStause = 1, .MemberCore = Member, .BI_GasRegion1 = Region, .PayValueMoney = pPayValue,
            .BI_GasRegionDetail1 = New BI_GasRegionDetail With {.BI_GasRegion1 = Region},
            .BI_StepEvvilinCoreSystemType1 = New BI_StepEvvilinCoreSystemType,
            .OwnerGasRequest1 = New OwnerGasRequest With {.MW_GasReportBranchType = 1, .MemberCore = Member.ID, .RequestDate = GeneralObject.Today(), .RequestTime = "10:00", .OwnerProject1 = New OwnerProject}}
        db.GasRequestCores.InsertOnSubmit(Core)
        db.SubmitChanges()
        Return Core
    End Function

    ''' <summary>A log of the request with two of today's gas vouchers of pVoucherValue.</summary>
    Private Function AddLogWithTwoVouchers(ByVal db As DataModelDataContext, ByVal pCore As GasRequestCore, ByVal pComment As String, ByVal pVoucherValue As Long) As GasRequestCoreLog
        Dim Log As New GasRequestCoreLog With {.GasRequestCore = pCore.ID, .UserComment = pComment}
        db.GasRequestCoreLogs.InsertOnSubmit(Log)
        db.SubmitChanges()
        For i = 1 To 2
            db.MemberCoreActivitySanads.InsertOnSubmit(New MemberCoreActivitySanad With {.Course = "سندبدهی گاز", .GasRequestCoreLog = Log.ID, .TotalSanadValue = pVoucherValue,
                                                       .SanadDate = GeneralObject.Today(), .SanadTime = "10:00"})
        Next
        db.SubmitChanges()
        Return Log
    End Function

    Private Function AddModule(ByVal db As DataModelDataContext, ByVal pCore As GasRequestCore, ByVal pModuleNo As Decimal, ByVal pValue As Integer) As GasModule
        Dim Meter As New GasModule With {.GasRequestCore = pCore.ID, .ModuleNo = pModuleNo, .MainModuleNo = pModuleNo, .ModuleCapacity = 4, .UnitNos = "1", .MW_GasTariffType = 1,
                                         .BI_GasPipeType1 = New BI_GasPipeType, .ValueMoney = pValue, .CreatedDate = GeneralObject.Today()}
        db.GasModules.InsertOnSubmit(Meter)
        db.SubmitChanges()
        Return Meter
    End Function

    <Fact>
    Public Sub ALogWhoseCommentIsNoModuleNumberIsMatchedToTheModuleOfItsVoucherValue()
        Dim db As New DataModelDataContext()
        Dim Core = AddGasRequest(db, Nothing)
        Dim Meter = AddModule(db, Core, 7, 3000)
        Dim Log = AddLogWithTwoVouchers(db, Core, "بازبینی", 3000)
        GasRequestCoreLayer.GenerateGasRequestCoreLog(Core.ID.ToString())
        Dim check As New DataModelDataContext()
        Assert.Equal("7", check.GasRequestCoreLogs.Single(Function(x) x.ID = Log.ID).UserComment)
        Assert.Equal(Meter.ID, check.GasModuleLogs.Single(Function(x) x.GasRequestCoreLog = Log.ID).GasModule)
    End Sub

    <Fact>
    Public Sub AVoucherThatNoModulesAddUpToKeepsItsLog()
        Dim db As New DataModelDataContext()
        Dim Core = AddGasRequest(db, Nothing)
        AddModule(db, Core, 8, 30)
        AddModule(db, Core, 9, 50)
        Dim Log = AddLogWithTwoVouchers(db, Core, Nothing, 100)
        GasRequestCoreLayer.GenerateGasRequestCoreLog(Core.ID.ToString())
        Dim check As New DataModelDataContext()
        Assert.Equal(2, check.MemberCoreActivitySanads.Count(Function(x) x.GasRequestCoreLog = Log.ID))
        Assert.Single(check.GasRequestCoreLogs.Where(Function(x) x.GasRequestCore = Core.ID))
    End Sub
End Class
