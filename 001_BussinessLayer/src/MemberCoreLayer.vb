Option Compare Text

Imports DataAccessLayer

Partial Public Class MemberCoreLayer
    Inherits ObjectLayer(Of DataAccessLayer.MemberCore)
    Implements IDisposable

#Region "IDisposable Support"
    ''' <summary>
    ''' Starts False; records whether this object's resources were already released.
    ''' </summary>
    Private disposedValue As Boolean
#End Region

End Class
