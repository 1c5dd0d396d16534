' Maps the dbo.MW_ConfirmType table to a LINQ to SQL entity with a smallint key, a description and
' the set of OfficeRequestFile rows linked to it. Each setter raises PropertyChanging before it
' writes its field and PropertyChanged after, so a DataContext can track edits. The EntitySet's
' attach and detach callbacks keep each linked file's back reference in step with the set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ConfirmType")> _
Public Class MW_ConfirmType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


    ''' <summary>
    ''' One args object with an empty property name is shared by all instances and reused for every
    ''' PropertyChanging, so no object is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        ' The set is built here with the callbacks below, so adding a file to it runs
        ' attach_OfficeRequestFiles and removing one runs detach_OfficeRequestFiles.
        Me._OfficeRequestFiles = New EntitySet(Of OfficeRequestFile)(AddressOf Me.attach_OfficeRequestFiles, AddressOf Me.detach_OfficeRequestFiles)
    End Sub


    Private _ID As Short

    Private _Description As String

    Private _OfficeRequestFiles As EntitySet(Of OfficeRequestFile)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Writing the current value again, for example 5 over 5, raises no events, so the
            ' entity is not reported as changed.
            If ((Me._ID = value) _
                        = False) Then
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
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_ConfirmType_OfficeRequestFile", Storage:="_OfficeRequestFiles", ThisKey:="ID", OtherKey:="MW_ConfirmType")> _
    Public Property OfficeRequestFiles() As EntitySet(Of OfficeRequestFile)
        Get
            Return Me._OfficeRequestFiles
        End Get
        Set(ByVal value As EntitySet(Of OfficeRequestFile))
            ' Assign replaces the contents of the existing set instead of swapping the field, so
            ' the attach and detach callbacks stay wired.
            Me._OfficeRequestFiles.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
        Me.SendPropertyChanging()
        ' Pointing the file's MW_ConfirmType1 at this object keeps both sides of the link in
        ' agreement once the file joins the set.
        entity.MW_ConfirmType1 = Me
    End Sub

    Private Sub detach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
        Me.SendPropertyChanging()
        entity.MW_ConfirmType1 = Nothing
    End Sub
End Class
