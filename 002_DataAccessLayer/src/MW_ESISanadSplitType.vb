' Maps one lookup row of dbo.MW_ESISanadSplitType for LINQ to SQL: a SmallInt key, a description
' and the ESISanadSettingSplit rows that refer to it. Setters raise PropertyChanging, then
' PropertyChanged, only when the value really changes. The child set's attach/detach callbacks
' point each added split's MW_ESISanadSplitType1 at this object or clear it when the split is
' removed.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.MW_ESISanadSplitType")> _
Public Class MW_ESISanadSplitType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Change Notification Events"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The changing notice is shared and carries no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            ' The key is not generated by the database, so the caller must supply a unique ID
            ' before insert; a new instance holds 0.
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The comparison accepts Nothing on either side, so Nothing against "" counts as a
            ' change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_ESISanadSplitType_ESISanadSettingSplit", OtherKey:="MW_ESISanadSplitType", Storage:="_ESISanadSettingSplits", ThisKey:="ID")> _
    Public Property ESISanadSettingSplits() As EntitySet(Of ESISanadSettingSplit)
        Get
            ' Holds the splits whose MW_ESISanadSplitType column equals this ID.
            Return Me._ESISanadSettingSplits
        End Get
        Set(ByVal value As EntitySet(Of ESISanadSettingSplit))
            ' The set is refilled in place, so every moved item still passes through
            ' attach/detach.
            Me._ESISanadSettingSplits.Assign(value)
        End Set
    End Property

#Region "Change Send Events"

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region


    Private _ID As Short

    Private _Description As String

   ''' <summary>
   ''' The callbacks are wired during construction.
   ''' </summary>
   Private _ESISanadSettingSplits As  EntitySet(Of ESISanadSettingSplit) = New  EntitySet(Of ESISanadSettingSplit)(AddressOf Me.attach_ESISanadSettingSplits, AddressOf Me.detach_ESISanadSettingSplits)

    'Part of code that will be generated automatically.
    Private Sub attach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        ' This sets the added split's back-reference to this object.
        entity.MW_ESISanadSplitType1 = Me
    End Sub

    'Part of code that will be generated automatically.
    Private Sub detach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        ' This clears the back-reference of a split leaving the set.
        entity.MW_ESISanadSplitType1 = Nothing
    End Sub

End Class
