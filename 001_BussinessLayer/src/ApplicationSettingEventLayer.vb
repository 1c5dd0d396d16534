' Reads the SMS status setting from the newest ApplicationSettingEvent row through the base
' class's Db context, and falls back to 1 when nothing usable is found. The constructors only pass
' the user ID or record key, together with the table name, to the ObjectLayer base. The disposal
' members hold no resources of their own.
Imports DataAccessLayer

Public Class ApplicationSettingEventLayer
    Inherits ObjectLayer(Of ApplicationSettingEvent)
    Implements IDisposable

#Region "Property"

#End Region

#Region "Protected Function"

#End Region

#Region "Public Function"

    Public Function GetSmsStatuse() As Integer
        Try
            ' Ordering by ID descending makes FirstOrDefault return the most recently inserted
            ' row's value, and each FirstOrDefault call below runs the query again.
            Dim DaysNumber = From x In Db.ApplicationSettingEvents Order By x.ID Descending Select x.MW_SmsStatuse
            If DaysNumber.FirstOrDefault Is Nothing Then
                Return 1
            Else
                Return CShort(DaysNumber.FirstOrDefault)
            End If
        Catch ex As Exception
            ' Any failure gives the same default of 1 as an empty table or a null value, for
            ' example a database error or a value too large for CShort.
            Return 1
        End Try
    End Function

#End Region

#Region "Contructore"
    Public Sub New()
        MyBase.New(0, "ApplicationSettingEvent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "ApplicationSettingEvent")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "ApplicationSettingEvent", PUserID)
    End Sub
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
