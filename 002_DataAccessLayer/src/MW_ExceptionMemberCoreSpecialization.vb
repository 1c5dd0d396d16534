' Maps rows of dbo.MW_ExceptionMemberCoreSpecialization to LINQ to SQL objects with a SmallInt
' key, a description of up to 250 characters and one collection of
' MemberCoreSanadExceptionTemplate rows. Scalar setters raise PropertyChanging, store the value
' and then raise PropertyChanged, which lets a DataContext record edits. When a template is added
' to or removed from the collection, callbacks created in the constructor set or clear that
' template's MW_ExceptionMemberCoreSpecialization1 reference.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ExceptionMemberCoreSpecialization")> _
Public Class MW_ExceptionMemberCoreSpecialization
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


	''' <summary>
	''' A single cached args object is enough here, because every PropertyChanging raise carries the
	''' same empty name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _MemberCoreSanadExceptionTemplates As EntitySet(Of MemberCoreSanadExceptionTemplate)

	''' <summary>
	''' Key column whose range is that of SmallInt, -32768 to 32767. Templates join to it through
	''' their MW_ExceptionMemberCoreSpecialization column.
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
	''' The description is compared ordinally and case-sensitively, so "Ab" replacing "ab" raises
	''' both events, while storing an identical string raises none.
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
	''' The setter swaps the contents of the existing set through Assign. The set itself keeps the
	''' attach and detach callbacks it was built with.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionMemberCoreSpecialization_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="MW_ExceptionMemberCoreSpecialization")> _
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
	''' The collection is created with its callbacks here because the setter above dereferences this
	''' field.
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
	''' Marks this instance as changing, then makes the added template refer back to it.
	''' </summary>
	Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MW_ExceptionMemberCoreSpecialization1 = Me
	End Sub

	''' <summary>
	''' On removal, the template's back-reference is set to Nothing after the change is announced.
	''' </summary>
	Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.MW_ExceptionMemberCoreSpecialization1 = Nothing
	End Sub
End Class
