' Maps rows of the dbo.MW_ExceptionCity table to LINQ to SQL objects, each with a small integer
' key, a description of up to 250 characters and one collection of
' MemberCoreSanadExceptionTemplate rows. Setters announce a change before storing a new value and
' report it afterwards, so a DataContext can track edits. The constructor wires the collection's
' add and remove callbacks, which keep each template's MW_ExceptionCity1 reference in step with
' membership in that collection.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ExceptionCity")> _
Public Class MW_ExceptionCity
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


	''' <summary>
	''' The empty property name never varies, so one static args instance is reused for every
	''' PropertyChanging raise.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _MemberCoreSanadExceptionTemplates As EntitySet(Of MemberCoreSanadExceptionTemplate)

	''' <summary>
	''' SmallInt primary key. Templates link to it through their MW_ExceptionCity column, and events
	''' fire only when the new value differs from the stored one.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Short)
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	''' <summary>
	''' Nothing and "" are treated as different values here, so switching between them raises both
	''' events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	''' <summary>
	''' Assign fills the existing set with the given items instead of replacing the field, so the
	''' constructor's callbacks keep running.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionCity_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="MW_ExceptionCity")> _
	Public Property MemberCoreSanadExceptionTemplates() As EntitySet(Of MemberCoreSanadExceptionTemplate)
		Get
			Return Me._MemberCoreSanadExceptionTemplates
		End Get
		Set(ByVal value As EntitySet(Of MemberCoreSanadExceptionTemplate))
            Me._MemberCoreSanadExceptionTemplates.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Must run before the collection setter is used, since that setter calls Assign on this field.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberCoreSanadExceptionTemplates = New EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
	End Sub

	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Raises PropertyChanging on this city, then points the added template back at it.
	''' </summary>
	Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MW_ExceptionCity1 = Me
	End Sub

	''' <summary>
	''' Undoes the link made on add by setting the template's reference to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MW_ExceptionCity1 = Nothing
	End Sub
End Class
