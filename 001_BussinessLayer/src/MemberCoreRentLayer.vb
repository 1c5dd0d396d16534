' Enforces rules before a member-core rent record is saved. A record already tied to a member core
' cannot be deleted, and one whose status is 2 or 3 cannot be updated; otherwise the base save
' proceeds. Exceptions are rethrown unchanged to the caller.
Imports DataAccessLayer
Imports DD = DataAccessLayer
Imports System.Linq.Expressions
Public Class MemberCoreRentLayer
    Inherits ObjectLayer(Of DD.MemberCoreRent)
    Implements IDisposable

    Private disposedValue As Boolean = False
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action = ObjectControl.Delete Then
                ' GetOne is called with the current ID before the checks, so they test whatever
                ' GetOne leaves in PropertyObject.
                Me.GetOne(PropertyObject.ID)
                ' Any linked member core blocks deletion. SellDateTime only chooses which message
                ' is thrown, for example a non-blank sale time reports an online-payment history.
                If PropertyObject.MemberCore IsNot Nothing Then
                    If Not String.IsNullOrWhiteSpace(PropertyObject.SellDateTime) Then
                        Throw New Exception("بدلیل سابقه در پرداخت آنلاین امکان حذف وجود ندارد")
                    Else
                        Throw New Exception("بدلیل سابقه امکان حذف وجود ندارد")
                    End If
                End If
            End If
            ' Status is read from the incoming object rather than reloaded, and inserts pass
            ' through unchecked.
            If Action = ObjectControl.Update Then
                If PropertyObject.MW_MemberRentStatuse = 3 Then
                    Throw New Exception("این مورد قبلا در دست اقدام جهت پرداخت می باشد و امکان حذف نمی باشد ")
                End If
                If PropertyObject.MW_MemberRentStatuse = 2 Then
                    Throw New Exception("این مورد قبلا پرداخت شده و امکان ویرایش آن نمی باشد ")
                End If
            End If
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Public Sub New()
        MyBase.New(0, "MemberCoreRent")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreRent")
    End Sub
    ''' <summary>
    ''' The base receives i, the table name, then PUserID.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreRent", PUserID)

    End Sub


    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

        End If
        disposedValue = True
    End Sub

    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

End Class
