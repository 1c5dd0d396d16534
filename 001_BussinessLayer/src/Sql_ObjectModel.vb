Option Compare Text
Imports Dynamic
Imports DataAccessLayer
''' <summary>
''' Data layer for OwnMemberFavourit records, built on ObjectLayer. All three constructors pass the
''' name string "OwnMemberFavourit", which matches the type name. If the type is renamed, change all
''' three strings with it, because the compiler will not flag a stale string.
''' </summary>
Public Class OwnMemberFavouritLayer
    Inherits ObjectLayer(Of OwnMemberFavourit)
    Implements IDisposable
    ''' <summary>
    ''' Passes 0 as the first argument. The next constructor puts PUserID in that same position, so
    ''' this form gives the base 0 in place of a user id.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "OwnMemberFavourit")
    End Sub
    ''' <summary>
    ''' Uses the two-argument base overload, with the user id as the first integer.
    ''' </summary>
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "OwnMemberFavourit")
    End Sub
    ''' <summary>
    ''' Uses the three-argument base overload, with i first and PUserID last. Both are Integer, so
    ''' swapping them at a call site still compiles but passes the values the wrong way round.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "OwnMemberFavourit", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes a second call to Dispose skip the body. A subclass that overrides this
        ' should call MyBase.Dispose(disposing) so the flag still gets set.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        ' This is set outside the disposing check, so a call with disposing False also marks the
        ' object as disposed.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' This runs after Dispose(True). If the cleanup throws, this line is not reached and any
        ' finalizer on the object still runs.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for OzvHogugiLab records. Every constructor passes "OzvHogugiLab", which matches the
''' generic type name, so keep the two in step.
''' </summary>
Public Class OzvHogugiLabLayer
    Inherits ObjectLayer(Of OzvHogugiLab)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "OzvHogugiLab")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "OzvHogugiLab")
    End Sub
    ''' <summary>
    ''' i comes before the name string and PUserID after it. Both are Integer, so a swap is not
    ''' caught when compiling.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "OzvHogugiLab", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PayOnlineMemberCoreActivity records. The base name string in all three
''' constructors equals the type name.
''' </summary>
Public Class PayOnlineMemberCoreActivityLayer
    Inherits ObjectLayer(Of PayOnlineMemberCoreActivity)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PayOnlineMemberCoreActivity")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PayOnlineMemberCoreActivity")
    End Sub
    ''' <summary>
    ''' The argument order is i, then the name, then PUserID. This differs from the one-argument
    ''' form, which puts the user id first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PayOnlineMemberCoreActivity", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PersonelAgentOfficeRequest records. The string passed to the base must change
''' together with the type name.
''' </summary>
Public Class PersonelAgentOfficeRequestLayer
    Inherits ObjectLayer(Of PersonelAgentOfficeRequest)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PersonelAgentOfficeRequest")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PersonelAgentOfficeRequest")
    End Sub
    ''' <summary>
    ''' The two integers go to different positions, i first and PUserID third. Swapping them still
    ''' compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PersonelAgentOfficeRequest", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PlanDesignProjectNID records. The base name string in each constructor matches
''' the type name.
''' </summary>
Public Class PlanDesignProjectNIDLayer
    Inherits ObjectLayer(Of PlanDesignProjectNID)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PlanDesignProjectNID")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PlanDesignProjectNID")
    End Sub
    ''' <summary>
    ''' i first and PUserID last. Mixing up these two Integer arguments is not a compile error.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PlanDesignProjectNID", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PlanOwnerStructureType records. All constructors give the base the same string as
''' the type name.
''' </summary>
Public Class PlanOwnerStructureTypeLayer
    Inherits ObjectLayer(Of PlanOwnerStructureType)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PlanOwnerStructureType")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PlanOwnerStructureType")
    End Sub
    ''' <summary>
    ''' Three-argument base call with i first and PUserID third. Both are Integer, so order mistakes
    ''' compile silently.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PlanOwnerStructureType", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PlanRequest records. The name string "PlanRequest" is repeated in all three
''' constructors and equals the type name.
''' </summary>
Public Class PlanRequestLayer
    Inherits ObjectLayer(Of PlanRequest)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PlanRequest")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PlanRequest")
    End Sub
    ''' <summary>
    ''' i precedes the name and PUserID follows it, unlike the one-argument form, where the user id
    ''' comes first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PlanRequest", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' The class name has a Pre prefix, but the entity type and the base name string are both
''' BaseFormTemplate. All three constructors must pass "BaseFormTemplate", not the class name.
''' </summary>
Public Class PreBaseFormTemplateLayer
    Inherits ObjectLayer(Of BaseFormTemplate)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "BaseFormTemplate")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BaseFormTemplate")
    End Sub
    ''' <summary>
    ''' i first, PUserID third. Both are Integer, so a swapped call still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "BaseFormTemplate", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PrerequireBaseFormTemplate records. The base name string equals the type name in
''' every constructor.
''' </summary>
Public Class PrerequireBaseFormTemplateLayer
    Inherits ObjectLayer(Of PrerequireBaseFormTemplate)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PrerequireBaseFormTemplate")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PrerequireBaseFormTemplate")
    End Sub
    ''' <summary>
    ''' The argument order is i, name, PUserID. The compiler will not catch the two integers being
    ''' swapped.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PrerequireBaseFormTemplate", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for PrintParamValue records. Keep the three name strings equal to the type name.
''' </summary>
Public Class PrintParamValueLayer
    Inherits ObjectLayer(Of PrintParamValue)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "PrintParamValue")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "PrintParamValue")
    End Sub
    ''' <summary>
    ''' i goes first and PUserID last, which is not the position the user id takes in the
    ''' one-argument form.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "PrintParamValue", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectIdentity records. Each constructor passes "ProjectIdentity" to the base.
''' </summary>
Public Class ProjectIdentityLayer
    Inherits ObjectLayer(Of ProjectIdentity)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectIdentity")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectIdentity")
    End Sub
    ''' <summary>
    ''' Three-argument base call. i and PUserID are both Integer, so their order is not checked when
    ''' compiling.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectIdentity", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectNIDCoff records. The base name string matches the type name in all three
''' constructors.
''' </summary>
Public Class ProjectNIDCoffLayer
    Inherits ObjectLayer(Of ProjectNIDCoff)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectNIDCoff")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDCoff")
    End Sub
    ''' <summary>
    ''' i first and PUserID third. A swap at the call site still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDCoff", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectNIDCommentLog records. The name string given to the base equals the type
''' name.
''' </summary>
Public Class ProjectNIDCommentLogLayer
    Inherits ObjectLayer(Of ProjectNIDCommentLog)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectNIDCommentLog")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDCommentLog")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID. Both integers share a type, so a mix-up is silent.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDCommentLog", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectNIDHistory records. All three constructors pass the type name as the base
''' name string.
''' </summary>
Public Class ProjectNIDHistoryLayer
    Inherits ObjectLayer(Of ProjectNIDHistory)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectNIDHistory")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDHistory")
    End Sub
    ''' <summary>
    ''' i comes before PUserID here, while the one-argument form takes the user id alone.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDHistory", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectNIDReport records. Keep "ProjectNIDReport" in all three constructors in
''' step with the type name.
''' </summary>
Public Class ProjectNIDReportLayer
    Inherits ObjectLayer(Of ProjectNIDReport)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectNIDReport")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDReport")
    End Sub
    ''' <summary>
    ''' Three-argument base call, i first and PUserID last. Swapping them is not a compile error.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDReport", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectNIDSettingUser records. The base name string equals the type name
''' throughout.
''' </summary>
Public Class ProjectNIDSettingUserLayer
    Inherits ObjectLayer(Of ProjectNIDSettingUser)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectNIDSettingUser")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectNIDSettingUser")
    End Sub
    ''' <summary>
    ''' i first, PUserID third. Both are Integer, so the order is not checked.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectNIDSettingUser", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ProjectStructureType records. Each constructor passes the type name to the base.
''' </summary>
Public Class ProjectStructureTypeLayer
    Inherits ObjectLayer(Of ProjectStructureType)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ProjectStructureType")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ProjectStructureType")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID. A swapped pair of integers still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ProjectStructureType", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for RefAvarageDailyWork records. The name string is spelled exactly as the type name,
''' so keep that spelling in all three places.
''' </summary>
Public Class RefAvarageDailyWorkLayer
    Inherits ObjectLayer(Of RefAvarageDailyWork)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "RefAvarageDailyWork")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "RefAvarageDailyWork")
    End Sub
    ''' <summary>
    ''' i goes first and PUserID last. Both are Integer, so a mix-up is silent.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "RefAvarageDailyWork", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for RegisterMobile records. All three constructors give the base "RegisterMobile",
''' which equals the type name.
''' </summary>
Public Class RegisterMobileLayer
    Inherits ObjectLayer(Of RegisterMobile)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "RegisterMobile")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "RegisterMobile")
    End Sub
    ''' <summary>
    ''' Three-argument base call with i before PUserID. The compiler does not catch a swap.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "RegisterMobile", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for ResourceAgent records. The base name string matches the type name in each
''' constructor.
''' </summary>
Public Class ResourceAgentLayer
    Inherits ObjectLayer(Of ResourceAgent)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "ResourceAgent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ResourceAgent")
    End Sub
    ''' <summary>
    ''' i first and PUserID third, unlike the one-argument form, where the user id comes first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ResourceAgent", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for RoleAgent records. Keep the three "RoleAgent" strings equal to the type name.
''' </summary>
Public Class RoleAgentLayer
    Inherits ObjectLayer(Of RoleAgent)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "RoleAgent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "RoleAgent")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID. Both integers share a type, so swapping them still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "RoleAgent", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for RuleTemplateTask records. Each constructor passes the type name as the base name
''' string.
''' </summary>
Public Class RuleTemplateTaskLayer
    Inherits ObjectLayer(Of RuleTemplateTask)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "RuleTemplateTask")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "RuleTemplateTask")
    End Sub
    ''' <summary>
    ''' i first, PUserID last. A swapped call is not a compile error.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "RuleTemplateTask", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for SendMemberCoreInformationDoc records. The name string in all three constructors
''' equals the type name.
''' </summary>
Public Class SendMemberCoreInformationDocLayer
    Inherits ObjectLayer(Of SendMemberCoreInformationDoc)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "SendMemberCoreInformationDoc")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "SendMemberCoreInformationDoc")
    End Sub
    ''' <summary>
    ''' Three-argument base call. i and PUserID are both Integer, so their order is unchecked.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "SendMemberCoreInformationDoc", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for SettingFormBaseLimitation records. The base name string matches the type name
''' throughout.
''' </summary>
Public Class SettingFormBaseLimitationLayer
    Inherits ObjectLayer(Of SettingFormBaseLimitation)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "SettingFormBaseLimitation")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "SettingFormBaseLimitation")
    End Sub
    ''' <summary>
    ''' i comes before the name and PUserID after it. Swapping the two still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "SettingFormBaseLimitation", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for SettingScore records. All constructors give the base "SettingScore", the type
''' name.
''' </summary>
Public Class SettingScoreLayer
    Inherits ObjectLayer(Of SettingScore)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "SettingScore")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "SettingScore")
    End Sub
    ''' <summary>
    ''' i first and PUserID third. Both are Integer, so a mix-up is silent.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "SettingScore", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for SettingUser records. Keep the three name strings equal to the type name.
''' </summary>
Public Class SettingUserLayer
    Inherits ObjectLayer(Of SettingUser)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "SettingUser")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "SettingUser")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID, unlike the one-argument form, where the user id comes first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "SettingUser", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for SmsSend records. Each constructor passes "SmsSend", which equals the type name.
''' </summary>
Public Class SmsSendLayer
    Inherits ObjectLayer(Of SmsSend)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "SmsSend")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "SmsSend")
    End Sub
    ''' <summary>
    ''' Three-argument base call with i first and PUserID last. A swap is not caught when compiling.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "SmsSend", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TaskTemplateByProjectReqType records. The base name string equals the type name
''' in all three constructors.
''' </summary>
Public Class TaskTemplateByProjectReqTypeLayer
    Inherits ObjectLayer(Of TaskTemplateByProjectReqType)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TaskTemplateByProjectReqType")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskTemplateByProjectReqType")
    End Sub
    ''' <summary>
    ''' i first, PUserID third. Both are Integer, so a swapped call still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskTemplateByProjectReqType", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TaskTemplateExtra records. The name string given to the base matches the type
''' name.
''' </summary>
Public Class TaskTemplateExtraLayer
    Inherits ObjectLayer(Of TaskTemplateExtra)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TaskTemplateExtra")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskTemplateExtra")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID. The two integers can be swapped without a compile error.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskTemplateExtra", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TaskTemplateHistory records. All three constructors pass the type name to the
''' base.
''' </summary>
Public Class TaskTemplateHistoryLayer
    Inherits ObjectLayer(Of TaskTemplateHistory)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TaskTemplateHistory")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskTemplateHistory")
    End Sub
    ''' <summary>
    ''' i goes first and PUserID last. A mix-up of these Integer values is silent.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskTemplateHistory", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TaskTemplate records. Keep the three "TaskTemplate" strings equal to the type
''' name.
''' </summary>
Public Class TaskTemplateLayer
    Inherits ObjectLayer(Of TaskTemplate)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TaskTemplate")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TaskTemplate")
    End Sub
    ''' <summary>
    ''' Three-argument base call, i before PUserID. Swapping them still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TaskTemplate", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TemplateOfficeRequestFileHistory records. The base name string matches the type
''' name in every constructor.
''' </summary>
Public Class TemplateOfficeRequestFileHistoryLayer
    Inherits ObjectLayer(Of TemplateOfficeRequestFileHistory)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TemplateOfficeRequestFileHistory")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TemplateOfficeRequestFileHistory")
    End Sub
    ''' <summary>
    ''' i first and PUserID third. Both are Integer, so their order is unchecked.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TemplateOfficeRequestFileHistory", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TemplateOfficeRequestFile records. Each constructor passes the type name as the
''' base name string.
''' </summary>
Public Class TemplateOfficeRequestFileLayer
    Inherits ObjectLayer(Of TemplateOfficeRequestFile)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TemplateOfficeRequestFile")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TemplateOfficeRequestFile")
    End Sub
    ''' <summary>
    ''' The order is i, name, PUserID, unlike the one-argument form, where the user id comes first.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TemplateOfficeRequestFile", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TemplateRuleForced records. The name string in all three constructors equals the
''' type name.
''' </summary>
Public Class TemplateRuleForcedLayer
    Inherits ObjectLayer(Of TemplateRuleForced)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TemplateRuleForced")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TemplateRuleForced")
    End Sub
    ''' <summary>
    ''' i first, PUserID last. A swapped pair still compiles.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TemplateRuleForced", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for TransactionResultBankCode records. Keep the three name strings equal to the type
''' name.
''' </summary>
Public Class TransactionResultBankCodeLayer
    Inherits ObjectLayer(Of TransactionResultBankCode)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "TransactionResultBankCode")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "TransactionResultBankCode")
    End Sub
    ''' <summary>
    ''' Three-argument base call with i before PUserID. The compiler does not catch a swap.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "TransactionResultBankCode", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
''' <summary>
''' Data layer for VwResourceAccess records. All three constructors give the base
''' "VwResourceAccess", which equals the type name.
''' </summary>
Public Class VwResourceAccessLayer
    Inherits ObjectLayer(Of VwResourceAccess)
    Implements IDisposable
    Public Sub New()
        MyBase.New(0, "VwResourceAccess")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "VwResourceAccess")
    End Sub
    ''' <summary>
    ''' i goes first and PUserID third. Both are Integer, so a mix-up compiles silently.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "VwResourceAccess", PUserID)
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Me code.  Put cleanup code in
    '  Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change or add Me code.  Put cleanup code in
        '  Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
