' Maps one row of dbo.MW_SubSystemFile, a SmallInt key and an optional 250-character description,
' to a LINQ to SQL entity, and exposes the BI_ArchiveFileType rows that refer to it. Setters
' notify before and after a real change only. The collection created in the constructor calls back
' into this class on each add or remove, so each archive file type's MW_SubSystemFile1 reference
' follows its membership in the set.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<System.Data.Linq.Mapping.Table(Name:="dbo.MW_SubSystemFile")>  _
Public Class MW_SubSystemFile
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BI_ArchiveFileTypes As EntitySet(Of BI_ArchiveFileType)
	
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
		Get
            Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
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
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
    ''' <summary>
    ''' The children are the BI_ArchiveFileType rows whose MW_SubSystemFile member matches this ID.
    ''' </summary>
    <Association(Name:="MW_SubSystemFile_BI_ArchiveFileType", Storage:="_BI_ArchiveFileTypes", ThisKey:="ID", OtherKey:="MW_SubSystemFile")>
    Public Property BI_ArchiveFileTypes() As EntitySet(Of BI_ArchiveFileType)
		Get
            Return Me._BI_ArchiveFileTypes
		End Get
		Set
			' Assign replaces the contents of the existing set rather than the set object. The
			' attach and detach handlers wired in the constructor therefore still run for each
			' item.
			Me._BI_ArchiveFileTypes.Assign(value)
		End Set
	End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
        ' This must run before the set is used, or the getter would return Nothing and Assign
        ' would fail.
        Me._BI_ArchiveFileTypes = New EntitySet(Of BI_ArchiveFileType)(AddressOf Me.attach_BI_ArchiveFileTypes, AddressOf Me.detach_BI_ArchiveFileTypes)
	End Sub
	
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, MW_SubSystemFile.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
        Me.SendPropertyChanging
        ' The parent's PropertyChanging is raised before the child's back-reference changes, so
        ' listeners see the notice before the link exists.
        entity.MW_SubSystemFile1 = Me
    End Sub

    Private Sub detach_BI_ArchiveFileTypes(ByVal entity As BI_ArchiveFileType)
        Me.SendPropertyChanging
        entity.MW_SubSystemFile1 = Nothing
    End Sub
End Class
