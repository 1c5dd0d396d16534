' Validates requested status changes for project records and wraps the generic data-access layer
' for the ProjectNID table. The status check reads the current status from the project row, or
' from a copy row when a copy ID is given. It then applies a fixed table of allowed transitions,
' and some transitions also need a per-user permission row. The result is an empty string when the
' change is allowed, or a message string when it is refused. The constructors bind the base layer
' to the "ProjectNID" table, so every query and entity exposed here belongs to that table.
Option Compare Text
Option Explicit On
Option Strict On
Imports DataAccessLayer

''' <summary>
''' Business wrapper over ObjectLayer for ProjectNID entities, adding the status transition check on
''' top of the inherited Db context and UserTableID.
''' </summary>
Public Class ProjectNIDLayer : Inherits ObjectLayer(Of ProjectNID) : Implements IDisposable
    Public IsGenerateSanad As Boolean
    Public Function CheckMW_ProjectStatuse(ByVal pProjectNID As ProjectNID _
                                           , ByVal pMW_ProjectStatuse As String, Optional ByVal IsNotByOfficeRequest As Boolean = True) As Object
        ' Passes 0 as the copy ID, so the previous status is always read from the ProjectNIDs row.
        Return CheckMW_ProjectStatuse(pProjectNID.ID, 0, pMW_ProjectStatuse)
    End Function
    ''' <summary>
    ''' Returns "" to accept the change or a message to refuse it. Two messages are used: one when
    ''' the target is not in the allowed set for the previous status, and one when a required
    ''' permission row is missing.
    ''' </summary>
    Public Function CheckMW_ProjectStatuse(ByVal pProjectNID As Decimal, ByVal pProjectNIDCopy As Decimal _
                                           , ByVal pMW_ProjectStatuse As String, Optional ByVal IsNotByOfficeRequest As Boolean = True) As Object
        Try
            Dim mlngPreviusMW_ProjectStatus As Integer
            ' A missing project row, or a row whose status is null, is accepted immediately with
            ' "" and no transition rules are applied.
            Dim mlngPreviusMW_ProjectStatus1 As Short? = (From x In Db.ProjectNIDs Where x.ID = pProjectNID Select x.MW_ProjectStatuse).FirstOrDefault
            If mlngPreviusMW_ProjectStatus1 Is Nothing Then
                Return ""
            End If
            mlngPreviusMW_ProjectStatus = 1


            ' A positive copy ID switches the previous status to the copy's own status column, so
            ' copies are validated against their own state rather than the parent's.
            If pProjectNIDCopy > 0 Then
                mlngPreviusMW_ProjectStatus = CType((From x In Db.ProjectNIDCopies _
                                                     Where x.ID = pProjectNIDCopy _
                                                     Select x.MW_ProjectStatuseCopy).FirstOrDefault, Integer)
            Else
                mlngPreviusMW_ProjectStatus = CType((From x In Db.ProjectNIDs _
                                                                    Where x.ID = pProjectNID _
                                                                    Select x.MW_ProjectStatuse).FirstOrDefault, Integer)

            End If


            ' Transition table: from 1 only 1 or 3; from 3 only 2 or 3; from 2 only 1, 2, 6, 9 or
            ' 10; from 6 only 2, 5 or 6. Staying on the same status never needs a permission, and
            ' previous statuses not listed here (for example 4) pass with "".
            If mlngPreviusMW_ProjectStatus = 1 And pMW_ProjectStatuse <> "3" And pMW_ProjectStatuse <> "1" Then
                Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 1 And pMW_ProjectStatuse = "3" Then
                ' Permission test: FirstOrDefault of ID gives 0 when no ResourceAccessAgents row
                ' links the current user to a resource with this exact Comment key, and that 0
                ' means the change is denied.
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                          And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.3" _
                                                          Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 3 And pMW_ProjectStatuse <> "2" And pMW_ProjectStatuse <> "3" Then
                Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 3 And pMW_ProjectStatuse = "2" Then
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                          And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.2" _
                                                          Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If

            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 2 And (pMW_ProjectStatuse <> "9" And pMW_ProjectStatuse <> "1" And pMW_ProjectStatuse <> "6" And pMW_ProjectStatuse <> "2" And pMW_ProjectStatuse <> "10") Then
                Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 2 And (pMW_ProjectStatuse = "9" Or pMW_ProjectStatuse = "1" Or pMW_ProjectStatuse = "10" Or pMW_ProjectStatuse = "6") Then
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                      And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.2to" _
                                                      Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 9 And (pMW_ProjectStatuse <> "6" And pMW_ProjectStatuse <> "3" And pMW_ProjectStatuse <> "9") Then
                If pProjectNIDCopy = 0 Then
                    ' The outer count looks for any task-3 activity on the project that is not
                    ' tied to a copy. The inner count narrows this to activities whose MemberCore
                    ' is not 42566, and only those lead to a refusal.
                    If (From x In Db.MemberCoreActivities Where
                                                   x.ProjectNID = pProjectNID _
                                                   And x.MW_MemberTask = 3 _
                                                   And x.ProjectNIDCopy.HasValue = False).Count > 0 Then
                        If (From x In Db.MemberCoreActivities Where
                                                       x.ProjectNID = pProjectNID _
                                                       And x.MW_MemberTask = 3 _
                                                       And x.ProjectNIDCopy.HasValue = False _
                                                       And x.MemberCore <> 42566).Count > 0 Then
                            Dim mByCity As Integer = 1
                            Dim mCity As Nullable(Of Integer) = (From x In Db.ProjectNIDs Where x.ID = pProjectNID Select x.BI_City).FirstOrDefault
                            ' mCity is nullable, so a null city makes the comparison Nothing,
                            ' which If treats as False and lets the change pass. Example: a city
                            ' of 5 is refused, while a city of 1 or null passes.
                            If mCity <> mByCity Then
                                Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
                            End If
                        End If
                    End If

                Else
                    ' For a copy, the same task-3 activity test is scoped to activities of that
                    ' copy. A match here refuses outright, with no city exception.
                    If (From x In Db.MemberCoreActivities Where
                                                   x.MW_MemberTask = 3 _
                                                   And x.ProjectNIDCopy = pProjectNIDCopy).Count > 0 Then
                        If (From x In Db.MemberCoreActivities Where
                                                       x.ProjectNIDCopy = pProjectNIDCopy _
                                                       And x.MW_MemberTask = 3 _
                                                       And x.MemberCore <> 42566).Count > 0 Then
                            Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
                        End If
                    End If
                End If
            End If
            ' Moving from 9 to 3 or 6 needs the "change.9to" permission. Staying on 9 needs
            ' nothing.
            If mlngPreviusMW_ProjectStatus = 9 And (pMW_ProjectStatuse = "6" Or pMW_ProjectStatuse = "3") Then
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                              And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.9to" _
                                                              Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 6 And (pMW_ProjectStatuse <> "2" And pMW_ProjectStatuse <> "5" And pMW_ProjectStatuse <> "6") Then
                Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 6 And (pMW_ProjectStatuse = "2" Or pMW_ProjectStatuse = "5") Then
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                          And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.6to" _
                                                          Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If
            '-----------------------------------------------
            If mlngPreviusMW_ProjectStatus = 5 And pMW_ProjectStatuse <> "5" Then
                If (From x In Db.ResourceAccessAgents Where x.UserAgent = UserTableID _
                                                          And x.ResourceAgent1.Comment = "ProjectNID.MW_ProjectStatuse.change.5" _
                                                          Select x.ID).FirstOrDefault = 0 Then
                    Return "کاربرگرامی , شما مجوز دسترسی به تغییر وضعیت بنا به این وضعیت انتخاب شده را ندارید"
                End If
            End If
            Return ""
        Catch ex As Exception
            ' Any exception raised by the queries or conversions is turned into the first refusal
            ' message, so callers always receive a string and never an exception.
            Return "کاربرگرامی , شما مجاز به انتخاب این وضعیت  نمی باشید  "
        End Try
        Return ""
    End Function
#Region "Global Class For Application"

    Private disposedValue As Boolean = False        ' To detect redundant calls
    Public Sub New()
        ' Passes 0 and the table name to the base constructor.
        MyBase.New(0, "ProjectNID")

    End Sub
    Public Sub New(ByVal PUserID As Integer)

        ' Passes the caller's user ID and the table name to the base constructor.
        MyBase.New(PUserID, "ProjectNID")

    End Sub

    Public Sub New(ByVal i As Integer, ByVal PUserID As Integer)

        ' Forwards i as the first argument, then the table name, then the user ID, matching a
        ' different base constructor overload.
        MyBase.New(i, "ProjectNID", PUserID)

    End Sub

    ''' <summary>
    ''' Exposes the entity held by the base class, typed as ProjectNID.
    ''' </summary>
    Public ReadOnly Property ProjectNIDObject As ProjectNID
        Get
            Return PropertyObject
        End Get
    End Property

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' No resources are released. The flag only records that disposal has already run.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        ' Suppressing finalization is harmless here because the class declares no finalizer.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region
End Class
