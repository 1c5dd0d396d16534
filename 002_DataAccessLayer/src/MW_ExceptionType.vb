' Maps the dbo.MW_ExceptionType lookup table, whose SmallInt ID is the value that
' ExceptionProjectNID rows hold in their MW_ExceptionType key. The ExceptionProjectNIDs EntitySet
' is built with attach and detach callbacks: adding a row sets that row's MW_ExceptionType1 to
' this object, and removing one sets it to Nothing. The child's setter then calls Add or Remove on
' this same set, and its equality guard ends the round trip.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ExceptionType")> _
Public Class MW_ExceptionType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _ExceptionProjectNIDs As EntitySet(Of ExceptionProjectNID)

    Public Sub New()
        MyBase.New()
        ' The callbacks must be wired here, because EntitySet invokes them on every Add and
        ' Remove; without them a row added to this set would keep its old MW_ExceptionType key.
        Me._ExceptionProjectNIDs = New EntitySet(Of ExceptionProjectNID)(AddressOf Me.attach_ExceptionProjectNIDs, AddressOf Me.detach_ExceptionProjectNIDs)
    End Sub

    ''' <summary>
    ''' Not database-generated, unlike the child table's identity key, so the caller must supply the
    ''' ID before inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionType_ExceptionProjectNID", Storage:="_ExceptionProjectNIDs", ThisKey:="ID", OtherKey:="MW_ExceptionType")> _
    Public Property ExceptionProjectNIDs() As EntitySet(Of ExceptionProjectNID)
        Get
            Return Me._ExceptionProjectNIDs
        End Get
        Set(ByVal value As EntitySet(Of ExceptionProjectNID))
            ' Assign replaces the contents of the existing set rather than swapping the instance,
            ' so the attach and detach callbacks stay in place and run for the affected rows.
            Me._ExceptionProjectNIDs.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ExceptionProjectNIDs(ByVal entity As ExceptionProjectNID)
        Me.SendPropertyChanging()
        ' Through the child's navigation setter this also copies this object's ID into the child's
        ' MW_ExceptionType key field.
        entity.MW_ExceptionType1 = Me
    End Sub

    Private Sub detach_ExceptionProjectNIDs(ByVal entity As ExceptionProjectNID)
        Me.SendPropertyChanging()
        ' Setting Nothing clears the child's key field too, so a removed row ends with a NULL
        ' MW_ExceptionType.
        entity.MW_ExceptionType1 = Nothing
    End Sub
End Class
