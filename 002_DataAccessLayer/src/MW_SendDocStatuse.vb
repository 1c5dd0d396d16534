' Maps one row of dbo.MW_SendDocStatuse, a SmallInt key and an optional description of up to 250
' characters, to an object LINQ to SQL can track, and exposes the SendMemberCoreInformationDoc
' rows that point at it. Each setter compares first and only on a real change raises
' PropertyChanging, stores the value, then raises PropertyChanged. The constructor gives the child
' collection attach and detach handlers, so adding or removing a document keeps that document's
' back-reference in step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<System.Data.Linq.Mapping.Table(Name:="dbo.MW_SendDocStatuse")>  _
Public Class MW_SendDocStatuse
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _SendMemberCoreInformationDocs As EntitySet(Of SendMemberCoreInformationDoc)
	
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
		Get
            Return Me._ID
		End Get
		Set
			' Example: setting 5 over 5 raises nothing; setting 6 over 5 raises PropertyChanging,
			' stores 6, then raises PropertyChanged with "ID".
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
    ''' The children are the SendMemberCoreInformationDoc rows whose MW_SendDocStatuse member equals
    ''' this ID.
    ''' </summary>
    <Association(Name:="MW_SendDocStatuse_SendMemberCoreInformationDoc", Storage:="_SendMemberCoreInformationDocs", ThisKey:="ID", OtherKey:="MW_SendDocStatuse")>
    Public Property SendMemberCoreInformationDocs() As EntitySet(Of SendMemberCoreInformationDoc)
		Get
            Return Me._SendMemberCoreInformationDocs
		End Get
		Set
			Me._SendMemberCoreInformationDocs.Assign(value)
		End Set
	End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
        Me._SendMemberCoreInformationDocs = New EntitySet(Of SendMemberCoreInformationDoc)(AddressOf Me.attach_SendMemberCoreInformationDocs, AddressOf Me.detach_SendMemberCoreInformationDocs)
	End Sub
	
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, MW_SendDocStatuse.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
        Me.SendPropertyChanging
        ' The set calls this when a document is added, so the parent's PropertyChanging fires
        ' before the document's MW_SendDocStatuse1 is pointed at this object.
        entity.MW_SendDocStatuse1 = Me
    End Sub

    Private Sub detach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
        Me.SendPropertyChanging
        ' Mirrors the attach handler: on removal, the document's MW_SendDocStatuse1 is cleared.
        entity.MW_SendDocStatuse1 = Nothing
    End Sub
End Class
