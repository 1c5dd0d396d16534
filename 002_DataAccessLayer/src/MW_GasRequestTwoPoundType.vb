' Maps rows of dbo.MW_GasRequestTwoPoundType for LINQ to SQL: a small-integer key, a description
' and the GasRequestTwoPound rows that refer to that key. Setters write only when the value
' differs, and they raise PropertyChanging before the write and PropertyChanged after it. The
' child set calls attach and detach callbacks, which keep each child's back reference on this row.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.MW_GasRequestTwoPoundType")> _
Partial Public Class MW_GasRequestTwoPoundType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument with an empty property name serves every PropertyChanging event, so
    ''' raising that event allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' The callbacks run whenever a child is added to or removed from the set, which keeps the
        ' child's reference to this row in step.
        Me._GasRequestTwoPounds = New EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)
        OnCreated()
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            ' Equal values are skipped, so reassigning the same key raises no events.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side, but Nothing and an empty
            ' string still count as different.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_GasRequestTwoPoundType_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="MW_GasRequestTwoPoundType")> _
    Public Property GasRequestTwoPounds() As EntitySet(Of GasRequestTwoPound)
        Get
            Return Me._GasRequestTwoPounds
        End Get
        Set(value As EntitySet(Of GasRequestTwoPound))
            ' Assign copies the given entities into the existing set, so the field and its
            ' callbacks stay in place.
            Me._GasRequestTwoPounds.Assign(value)
        End Set
    End Property

#Region "INotifyPropertyChanged and INotifyPropertyChanging Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, MW_GasRequestTwoPoundType.emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
#End Region

    Private Sub attach_GasRequestTwoPounds(entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.MW_GasRequestTwoPoundType1 = Me
    End Sub

    ''' <summary>
    ''' Clears the removed child's reference to this row; this parent raises PropertyChanging first.
    ''' </summary>
    Private Sub detach_GasRequestTwoPounds(entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.MW_GasRequestTwoPoundType1 = Nothing
    End Sub

End Class
