Imports DataAccessLayer
Imports DD = DataAccessLayer
Imports System.Linq.Expressions
Partial Public Class MemberCoreProjectGiftLayer
    Inherits ObjectLayer(Of DD.MemberCoreProjectGift)
    Implements IDisposable

    Private disposedValue As Boolean = False
    Public Sub New()
        MyBase.New(0, "MemberCoreProjectGift")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreProjectGift")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreProjectGift", PUserID)

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Read-only applies to the reference only; callers get the same entity object the base class
    ''' holds in PropertyObject.
    ''' </summary>
    Public ReadOnly Property Property_Object() As DD.MemberCoreProjectGift
        Get
            Return PropertyObject
        End Get
    End Property
    Public Function GetCurrentObject() As DD.MemberCoreProjectGift
        Return PropertyObject
    End Function
#Disable Warning IDE1006 ' Naming Styles
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

        End If
        ' Set even when disposing is False, so any later Dispose call does nothing.
        disposedValue = True
    End Sub

    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
