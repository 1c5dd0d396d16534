' Maps rows of the dbo.BI_ProjectNIDSource table to objects for LINQ to SQL. The class exposes an
' identity key, two text columns and the set of ProjectNID rows whose BI_ProjectNIDSource column
' holds this ID. Each column setter compares the new value with the stored one, and only when they
' differ does it raise PropertyChanging before the write and PropertyChanged after it, so a change
' tracker sees every real edit. The child set is kept consistent from both sides: adding or
' removing a ProjectNID runs attach or detach, which rewrites that child's reference back to this
' source.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ProjectNIDSource")> _
Public Class BI_ProjectNIDSource
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every setter; the changing notification carries an empty
    ''' property name, so listeners learn only that something on this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _EntityCode As String

    Private _ProjectNIDs As EntitySet(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' These callbacks run whenever a ProjectNID enters or leaves the set, so the child's
        ' back-reference is updated without the caller doing it.
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
    End Sub

    ''' <summary>
    ''' The database assigns this value on insert, and AutoSync.OnInsert copies it back into _ID
    ''' after the row is saved; a new object holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            ' An equal value leaves the object untouched and raises neither event.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
    Public Property EntityCode As String
        Get
            Return Me._EntityCode
        End Get
        Set(value As String)
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectNIDSource_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_ProjectNIDSource")> _
    Public Property ProjectNIDs As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set(value As EntitySet(Of ProjectNID))
            ' Assign replaces the contents of the existing set with those of value, so this
            ' instance and the attach and detach callbacks given in the constructor stay in place.
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler _
        Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler _
        Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event; it
        ' is Nothing when no handler is attached, and then nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ProjectNIDs(entity As ProjectNID)
        Me.SendPropertyChanging
        ' Setting the child's reference keeps both ends of the association in step; detach below
        ' clears it to Nothing when the child leaves the set.
        entity.BI_ProjectNIDSource1 = Me
    End Sub

    Private Sub detach_ProjectNIDs(entity As ProjectNID)
        Me.SendPropertyChanging
        entity.BI_ProjectNIDSource1 = Nothing
    End Sub

End Class
