' Guards saving of a member-core property record. Before any insert or update, the record's
' national code must belong either to a personnel member linked to the same member core through a
' company row, or to an OzvHogugiLab entry. The matching link ID is written onto the record before
' the base save runs. Deletes skip these checks. Option Compare Text makes the in-memory
' national-code comparison case-insensitive.
Option Compare Text
Imports DataAccessLayer
Imports DD = DataAccessLayer
Imports System.Linq.Expressions
Public Class MemberCorePropertyLayer
    Inherits ObjectLayer(Of DD.MemberCoreProperty)
    Implements IDisposable
    Private disposedValue As Boolean = False
    ''' <summary>
    ''' Checks run in a fixed order: a blank code fails first, then company personnel are tried,
    ''' then OzvHogugiLab. Only the first match is recorded, so a code found through a company never
    ''' sets OzvHogugiLab.
    ''' </summary>
    Public Overrides Sub Save(Action As ObjectControl)
        Try
            If Action <> ObjectControl.Delete Then
                If String.IsNullOrWhiteSpace(PropertyObject.NationalCode) Then
                    Throw New Exception("ورود کدملی الزامی است")
                Else
                    Dim find As Boolean = False
                    ' Each company row for this member core yields its personnel member and its
                    ' own ID, and that personnel's national code is looked up in MemberCoreInfos.
                    ' For example, a match on the second company row stores that row's ID in
                    ' MemberCoreCompany and ends the loop.
                    For Each item In (From x As DD.MemberCoreCompany In Db.MemberCoreCompanies
                                      Where x.MemberCore = Property_Object.MemberCore Select x.MemberCorePersonel, x.ID).ToList
                        Dim look = From x As DD.MemberCoreInfo In Db.MemberCoreInfos
                                   Where x.MemberCore = item.MemberCorePersonel
                                   Select x.NationalCode
                        ' Only the first info row's code is compared. A personnel with no info row
                        ' gives Nothing, which never equals the non-blank code checked above.
                        If look.FirstOrDefault = PropertyObject.NationalCode Then
                            PropertyObject.MemberCoreCompany = item.ID
                            find = True
                            Exit For
                        End If
                    Next


                    If find = False Then
                        ' A FirstOrDefault of 0, meaning no row, counts as not found, so the same
                        ' query runs again to take the ID only when a row exists.
                        If (From x As DD.OzvHogugiLab In Db.OzvHogugiLabs
                            Where x.MelliCode = Property_Object.NationalCode
                            Select x.ID).FirstOrDefault > 0 Then
                            PropertyObject.OzvHogugiLab = (From x As DD.OzvHogugiLab In Db.OzvHogugiLabs
                                                           Where x.MelliCode = Property_Object.NationalCode
                                                           Select x.ID).FirstOrDefault
                            find = True
                        End If
                    End If
                    If find = False Then
                        Throw New Exception("این کد ملی جز اعضا و سهامداران این شرکت ثبت نشده است ابتدا باید بعنوان عضو و یا سهامدار ثبت گردد")
                    End If
                End If
            End If
            ' Deletes reach this directly, and other actions reach it only after a link was found.
            MyBase.Save(Action)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub New()
        MyBase.New(0, "MemberCoreProperty")
    End Sub
    Public Sub New(ByVal PUserID As Integer)
        MyBase.New(PUserID, "MemberCoreProperty")
    End Sub
    ''' <summary>
    ''' The base receives i before the table name and PUserID last, an order that differs from the
    ''' single-argument overload.
    ''' </summary>
    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)
        MyBase.New(i, "MemberCoreProperty", PUserID)

    End Sub
#Disable Warning IDE1006 ' Naming Styles
    Public ReadOnly Property Property_Object() As DD.MemberCoreProperty
        Get
            Return PropertyObject
        End Get
    End Property
#Disable Warning IDE1006 ' Naming Styles
    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Nothing is released here; the flag only marks the object as disposed.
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
