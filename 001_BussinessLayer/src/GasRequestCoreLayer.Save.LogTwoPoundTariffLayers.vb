' Business-layer wrappers over ObjectLayer for gas requests, request logs, two-pound records and
' gas tariffs. Each layer binds its entity to a table name through its base constructor. The two
' Save overrides do extra work around MyBase.Save: the request fills its modules first, and the
' tariff clears a city value of -1. The tariff lookups either reuse a module's stored tariff ID
' and ValueMoney or run a stored procedure and read GasTariff and ST from its first row. Option
' Compare Text makes = and <> string comparisons in this file case-insensitive.
Option Compare Text

Imports DataAccessLayer

Partial Public Class GasRequestCoreLayer
    Inherits ObjectLayer(Of GasRequestCore)
    Implements IDisposable

    ''' <summary>
    ''' A request is saved with the modules and units of its applicant's rows (Extra_IdenUser), new
    ''' modules numbered on from the highest module number and starting at the request's step.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action <> ObjectControl.Delete Then
                ' Runs before MyBase.Save and is skipped for deletes. ISNULL makes the highest
                ' module number 0 when GasModule has no rows, so an empty table passes 0.
                FillGasModule(Convert.ToDecimal(GeneralRule.ExecuteScaller("select ISNULL(Max(ModuleNo),0) from GasModule")), "", PropertyObject.MW_GasRequestStause)
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its stack trace kept, so this Try only
            ' passes errors on.
            Throw
        End Try
    End Sub

End Class

''' <summary>
''' Binds ObjectLayer to the name "GasRequestCoreLog". Its constructors differ only in which
''' arguments they forward to the base.
''' </summary>
Public Class GasRequestCoreLogLayer
    Inherits ObjectLayer(Of GasRequestCoreLog)
    Implements IDisposable

    ' To detect redundant calls
    Private disposedValue As Boolean = False
    Public Sub New()
        ' The parameterless form passes 0 where the other overloads pass PUserID.
        MyBase.New(0, "GasRequestCoreLog")

    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "GasRequestCoreLog")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        ' Uses the three-argument base overload, with i first and the user ID last.
        MyBase.New(i, "GasRequestCoreLog", PUserID)

    End Sub

    ''' <summary>
    ''' No resources are held, so disposing only sets the flag that marks the object as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Nothing is left to finalize once Dispose has run, so finalization is skipped.
        GC.SuppressFinalize(Me)
    End Sub

End Class

''' <summary>
''' Same pattern as the log layer, bound to "GasRequestTwoPound".
''' </summary>
Public Class GasRequestTwoPoundLayer
    Inherits ObjectLayer(Of GasRequestTwoPound)
    Implements IDisposable

    ' To detect redundant calls
    Private disposedValue As Boolean = False
    Public Sub New()
        MyBase.New(0, "GasRequestTwoPound")

    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "GasRequestTwoPound")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "GasRequestTwoPound", PUserID)

    End Sub

    ''' <summary>
    ''' No resources are held, so this only marks the object as disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
''' <summary>
''' Tariff layer. Save treats BI_City = -1 as "no city", and the GetTariffObject overloads work out
''' which tariff and total value apply to a module.
''' </summary>
Public Class GasTariffLayer
    Inherits ObjectLayer(Of GasTariff)
    Implements IDisposable

    ' To detect redundant calls
    Private disposedValue As Boolean = False

    Public Overrides Sub Save(Action As ObjectControl)
        Try
            Dim RemoveBI_City As Boolean
            ' VB's And evaluates both sides here. -1 is replaced before saving, and the flag
            ' remembers to clear the column afterwards.
            If Action <> ObjectControl.Delete And Me.PropertyObject.BI_City = -1 Then
                RemoveBI_City = True
                ' Assigning Nothing gives the property's default value, so the column is set to
                ' NULL separately after the save.
                Me.PropertyObject.BI_City = Nothing
            End If

            MyBase.Save(Action)

            'crated remove city from gastarrif
            If Not (Action = ObjectControl.Delete) And RemoveBI_City Then
                ' Runs after MyBase.Save and uses the ID as it stands then, so it targets the row
                ' that was just written.
                GeneralRule.Exec("Update GasTariff Set BI_city=NULL  where ID=" & Me.PropertyObject.ID)
            End If
        Catch ex As Exception

            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Builds a GasModule from the applicant's module data, then hands it to the overload below
    ''' with the application's building type.
    ''' </summary>
    Public Function GetTariffObject(pBI_City As Integer?, ByVal pUserApplicationGasModule As UserApplicationGasModule) As DataAccessLayer.GasTariff
        Try
            Dim m As New DataAccessLayer.GasModule
            If pUserApplicationGasModule.GasModule > 0 Then
                ' A positive GasModule loads the stored module by ID. Otherwise the blank module
                ' created above is filled.
                m = Me.Db.GasModules.Where(Function(x) x.ID = pUserApplicationGasModule.GasModule).FirstOrDefault
            End If
            Dim pvCmn As New DataAccessLayer.Common
            ' The explicit assignments after this copy always overwrite these fields, including
            ' zero or empty values.
            pvCmn.CopyObjectForUpdateNotZeroValue(pUserApplicationGasModule, m)
            m.BI_GasUsageType = pUserApplicationGasModule.BI_GasUsageType
            m.UnitNos = pUserApplicationGasModule.UnitCount
            ' A blank unit count becomes "1", so the stored procedure always receives at least one
            ' unit.
            If String.IsNullOrWhiteSpace(m.UnitNos) Then
                m.UnitNos = "1"
            End If

            m.ModuleCapacity = pUserApplicationGasModule.ModuleCapacity
            m.BI_GasModuleType = pUserApplicationGasModule.BI_GasModuleType
            m.ModuleMetraj = pUserApplicationGasModule.ModuleMetraj

            Return GetTariffObject(pBI_City, m, pUserApplicationGasModule.MW_BuildingType)
        Catch ex As Exception
            Throw
        End Try


    End Function

    ''' <summary>
    ''' Returns the stored tariff and ValueMoney unless a recompute is needed. A recompute calls
    ''' SP_gas_calculate_ST, and the result is Nothing when it returns no rows.
    ''' </summary>
    Public Function GetTariffObject(pBI_City As Integer?, ByVal pbjGasModule As GasModule, ByVal pMW_BuildingType As Integer?) As DataAccessLayer.GasTariff
        Try
            Dim vBuildingType As String = "NULL"
            Dim vCity As String = "NULL"

            ' Null nullable arguments make these comparisons false, so they stay "NULL" in the
            ' SQL. For example, building type 3 with no city ends the call with ",3,NULL".
            If pMW_BuildingType > 0 Then
                vBuildingType = pMW_BuildingType
            End If
            If pBI_City > 0 Then
                vCity = pBI_City.ToString
            End If
            Dim Result As New DataAccessLayer.GasTariff
            ' A module with ConfirmToOrgan set always keeps its stored tariff and value, before
            ' any other check.
            If Not String.IsNullOrWhiteSpace(pbjGasModule.ConfirmToOrgan) Then
                Result.ID = pbjGasModule.GasTariff
                Result.Extra_TotalValue = pbjGasModule.ValueMoney
                Return Result
            End If

            Dim vIsExecST As Boolean = True

            ' A saved module (ID and CreatedDate present) past step 2 is not recomputed by
            ' default.
            If Not String.IsNullOrWhiteSpace(pbjGasModule.CreatedDate) And pbjGasModule.ID > 0 And vIsExecST Then
                If pbjGasModule.MW_GasModuleStep > 2 Then
                    vIsExecST = False
                End If
            End If

            If vIsExecST = False And pbjGasModule.GasRequestCore > 0 And pbjGasModule.ID > 0 Then
                ' The default is reversed when the same request has an activity sanad whose Course
                ' contains "پذیرش" and whose DateConfirmFishOwner is empty or null.
                If (Me.Db.MemberCoreActivitySanads.Where(Function(x) x.GasRequestCoreLog1.GasRequestCore = pbjGasModule.GasRequestCore And
                                                             (x.DateConfirmFishOwner = "" Or x.DateConfirmFishOwner = Nothing) And x.Course.Contains("پذیرش")).Count > 0) Then
                    vIsExecST = True
                Else
                    vIsExecST = False
                End If
            End If

            'In GasModule Edit Mode
            If pbjGasModule.ID > 0 And Not vIsExecST Then
                Dim vGasModuleType As Int16 = Convert.ToInt16(GeneralRule.ExecuteScaller("select BI_GasModuleType   from GasModule  where ID=" & pbjGasModule.ID.ToString))
                If vGasModuleType <> pbjGasModule.BI_GasModuleType Then
                    vIsExecST = True

                End If
                If Convert.ToDouble(GeneralRule.ExecuteScaller("select ModuleCapacity   from GasModule  where ID=" & pbjGasModule.ID.ToString)) <> pbjGasModule.ModuleCapacity Then
                    vIsExecST = True
                End If
                If Convert.ToDouble(GeneralRule.ExecuteScaller("select ModuleMetraj   from GasModule  where ID=" & pbjGasModule.ID.ToString)) <> pbjGasModule.ModuleMetraj Then
                    vIsExecST = True
                End If
            End If

            If vIsExecST Then
                ' Positional arguments are built by concatenation. UnitNos is wrapped in quotes
                ' with any single quote doubled, so 1,2 is sent as '1,2'.
                Dim vSql As String = "exec SP_gas_calculate_ST " & pbjGasModule.MW_GasTariffType.ToString & "," & pbjGasModule.ModuleCapacity.ToString & ",'" & Replace(pbjGasModule.UnitNos, "'", "''") & "'," & pbjGasModule.ModuleMetraj.ToString & "," & pbjGasModule.BI_GasUsageType.ToString & "," & vBuildingType.ToString & "," & vCity
                Dim dt As DataTable = GeneralRule.GetData(vSql)
                If dt.Rows.Count = 0 Then
                    ' Callers get Nothing rather than an empty tariff when the procedure finds no
                    ' match.
                    Return Nothing
                Else
                    ' Only the first row's GasTariff and ST columns are used.
                    Result.ID = dt.Rows(0)("GasTariff")
                    Result.Extra_TotalValue = dt.Rows(0)("ST")

                End If
            Else
                ' The stored values are returned unchanged when no recompute is needed.
                Result.ID = pbjGasModule.GasTariff
                Result.Extra_TotalValue = pbjGasModule.ValueMoney
            End If

            Return Result
        Catch ex As Exception

            Throw
        End Try
    End Function
    ''' <summary>
    ''' Unlike GetTariffObject, this skips every reuse check and always calls
    ''' SP_gas_calculate_ST_ByModule, with pGasModuleID appended as the last argument.
    ''' </summary>
    Public Function GetTariffObjectByModuleNO(pBI_City As Integer?, ByVal pbjGasModule As GasModule, ByVal pMW_BuildingType As Integer?, pGasModuleID As Decimal) As DataAccessLayer.GasTariff
        Try
            Dim vBuildingType As String = "NULL"
            Dim vCity As String = "NULL"

            If pMW_BuildingType > 0 Then
                vBuildingType = pMW_BuildingType
            End If
            If pBI_City > 0 Then
                vCity = pBI_City.ToString
            End If
            Dim Result As New DataAccessLayer.GasTariff


            Dim vSql As String = "exec SP_gas_calculate_ST_ByModule " & pbjGasModule.MW_GasTariffType.ToString & "," & pbjGasModule.ModuleCapacity.ToString & ",'" & Replace(pbjGasModule.UnitNos, "'", "''") & "'," & pbjGasModule.ModuleMetraj.ToString & "," & pbjGasModule.BI_GasUsageType.ToString & "," & vBuildingType.ToString & "," & vCity & "," & pGasModuleID.ToString
            Dim dt As DataTable = GeneralRule.GetData(vSql)
            If dt.Rows.Count = 0 Then
                ' No rows returns Nothing. Otherwise only the first row is read.
                Return Nothing
            Else
                Result.ID = dt.Rows(0)("GasTariff")
                Result.Extra_TotalValue = dt.Rows(0)("ST")

            End If


            Return Result
        Catch ex As Exception

            Throw
        End Try
    End Function
    Public Sub New()
        ' Binds this layer to "GasTariff", passing 0 where the other overloads pass PUserID.
        MyBase.New(0, "GasTariff")

    End Sub

    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "GasTariff")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "GasTariff", PUserID)

    End Sub

    ''' <summary>
    ''' No resources are held, so this only sets the disposed flag.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Nothing remains to finalize after Dispose, so finalization is skipped.
        GC.SuppressFinalize(Me)
    End Sub

End Class
