' Maps one row of dbo.BI_MemberCoreTranslationandCompilation for LINQ to SQL: an identity key, two
' text columns and the MemberCoreTranslationandCompilation rows whose
' BI_MemberCoreTranslationandCompilation key holds this row's ID. Column setters compare, raise
' PropertyChanging, store and raise PropertyChanged with the property name. The collection's
' callbacks keep each child's reference to this row in step with membership of the set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_MemberCoreTranslationandCompilation")>
Public Class BI_MemberCoreTranslationandCompilation
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared PropertyChangingEventArgs with an empty name is reused by every raise, so no
    ''' allocation happens per change and no property is named.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs =
        New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _EntityCode As String

    Private _MemberCoreTranslationandCompilations As EntitySet(Of MemberCoreTranslationandCompilation)

    Public Sub New()
        MyBase.New()
        ' The callbacks fire as children enter or leave the set, and set each child's
        ' BI_MemberCoreTranslationandCompilation1 to this row or to Nothing.
        Me._MemberCoreTranslationandCompilations =
            New EntitySet(Of MemberCoreTranslationandCompilation)(AddressOf Me.attach_MemberCoreTranslationandCompilations,
                                                                  AddressOf Me.detach_MemberCoreTranslationandCompilations)
    End Sub

    ''' <summary>
    ''' Because Storage points at _ID, LINQ to SQL fills the field directly on load and writes back
    ''' the database identity after insert, without raising events.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True,
            IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' EntityCode is mapped as NVarChar(50) here, narrower than Description, so values over 50
    ''' characters do not fit the column when changes are submitted.
    ''' </summary>
    <Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Association(Name:="BI_MemberCoreTranslationandCompilation_MemberCoreTranslationandCompilation",
                 Storage:="_MemberCoreTranslationandCompilations", ThisKey:="ID",
                 OtherKey:="BI_MemberCoreTranslationandCompilation")>
    Public Property MemberCoreTranslationandCompilations() _
        As EntitySet(Of MemberCoreTranslationandCompilation)
        Get
            Return Me._MemberCoreTranslationandCompilations
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreTranslationandCompilation))
            ' Assign copies the contents of value into the existing set, keeping the callbacks
            ' that the constructor attached.
            Me._MemberCoreTranslationandCompilations.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised while no handler is attached to the event.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_MemberCoreTranslationandCompilations(ByVal entity As MemberCoreTranslationandCompilation)
        ' The parent announces a change before the child's reference is set, so listeners on this
        ' row hear of the new member.
        Me.SendPropertyChanging()
        entity.BI_MemberCoreTranslationandCompilation1 = Me
    End Sub

    Private Sub detach_MemberCoreTranslationandCompilations(ByVal entity As MemberCoreTranslationandCompilation)
        ' Clearing the child's reference on removal keeps it from still pointing at a row whose
        ' set no longer holds it.
        Me.SendPropertyChanging()
        entity.BI_MemberCoreTranslationandCompilation1 = Nothing
    End Sub

End Class
