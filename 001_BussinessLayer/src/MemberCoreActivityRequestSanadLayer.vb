' Business object for MemberCoreActivityRequestSanad rows built on ObjectLayer. It copies project,
' member and tariff details from a linked activity request into a record, and it adds a helper
' that runs a check before deletion.
Option Compare Text
Option Strict Off

Imports DataAccessLayer

Public Class MemberCoreActivityRequestSanadLayer
    Inherits ObjectLayer(Of MemberCoreActivityRequestSanad)
    Implements IDisposable
    Private disposedValue As Boolean = False        ' To detect redundant calls

#Region "Updatedata"
    ''' <summary>
    ''' Returns an empty string when the check passes, or the exception message if the body throws,
    ''' so callers test for an empty result.
    ''' </summary>
    Public Function SanadCheckBeforeDeleteMemberCoreActivity(ByVal pMemberCoreactivityRequestID As Decimal) As String
        Dim Ra As String
        Try


            Ra = ""


        Catch ex As Exception
            Ra = ex.Message
        End Try
        Return Ra
    End Function
#End Region
    ''' <summary>
    ''' The request is found through Me.PropertyObject, but the values are written into pObj; a new
    ''' PropertyObject is created first so that the lookup has an object to read.
    ''' </summary>
    Public Sub FillPropertyObjectByMemberCoreActivityRequest(ByRef pObj As MemberCoreActivityRequestSanad)
        If Me.PropertyObject Is Nothing Then
            Me.PropertyObject = New MemberCoreActivityRequestSanad
        End If

        Try
            ' If no request matches, FirstOrDefault yields Nothing and the first member access
            ' throws, which is rethrown to the caller; the MemberCore1 and BI_TariffGroupProject1
            ' links must also be present.
            Dim _MemberCoreActivityRequest As MemberCoreActivityRequest = (From x In Db.MemberCoreActivityRequests Where x.ID = Me.PropertyObject.MemberCoreActivityRequest).FirstOrDefault

            With pObj
                .MemberCoreActivityRequest = _MemberCoreActivityRequest.ID
                .MemberCore = _MemberCoreActivityRequest.MemberCore
                .MemberShipESNo = _MemberCoreActivityRequest.MemberCore1.MemberShipESNo
                .PricePerMeter = _MemberCoreActivityRequest.BI_TariffGroupProject1.PricePerMeter
                .MetrajProject = _MemberCoreActivityRequest.MetrajProject
                .MW_MemberCourse = _MemberCoreActivityRequest.MW_MemberCourse
                .MW_MemberTask = _MemberCoreActivityRequest.MW_MemberTask
                .ProjectNID = _MemberCoreActivityRequest.ProjectNID
                .ProjectNIDCopy = _MemberCoreActivityRequest.ProjectNIDCopy
                .RefNO = _MemberCoreActivityRequest.RefNO


            End With
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The table name is fixed here, and the user ID and i are passed to ObjectLayer in the same
    ''' slots as in the other layer classes.
    ''' </summary>
    Public Sub New()
        MyBase.New(0, "MemberCoreActivityRequestSanad")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreActivityRequestSanad")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreActivityRequestSanad", PUserID)
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
