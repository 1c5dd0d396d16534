' Saves BaseBookTechTemplateGroup records through the ObjectLayer base and adds handling so that a
' negative floor type ends up as a database null. Save first turns a negative MW_FloorType into
' Nothing and lets the base class write the record. For any action except Delete, it then runs a
' direct SQL update that sets the column to null for that ID.
Imports DataAccessLayer

Public Class BaseBookTechTemplateGroupLayer
    Inherits ObjectLayer(Of BaseBookTechTemplateGroup)
    Implements IDisposable

#Region "Property"

#End Region

#Region "Protected Function"
    Public Overrides Sub Save(ByVal Action As DataAccessLayer.ObjectControl)
        Try
            ' A value of -1 becomes Nothing, while 0 and positive values are kept as they are.
            If PropertyObject.MW_FloorType < 0 Then PropertyObject.MW_FloorType = Nothing
            MyBase.Save(Action)
            If Action <> DataAccessLayer.ObjectControl.Delete Then
                ' This runs after MyBase.Save, so it is the last write to the row. It fires
                ' whenever MW_FloorType is Nothing, including when it was already Nothing before
                ' Save.
                If PropertyObject.MW_FloorType Is Nothing Then Call DataAccessLayer.GeneralRule.Exec("Update BaseBookTechTemplateGroup set MW_FloorType=null  where ID=" & PropertyObject.ID)
            End If
        Catch ex As Exception
            ' Throw on its own keeps the original stack trace, so a failure in either the base
            ' save or the SQL update reaches the caller unchanged.
            Throw
        End Try
    End Sub
#End Region

#Region "Public Function"

#End Region

#Region "Contructore"
    Public Sub New()
        MyBase.New(0, "BaseBookTechTemplateGroup")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "BaseBookTechTemplateGroup")
    End Sub
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "BaseBookTechTemplateGroup", PUserID)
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
