' Maps the dbo.MW_ProjectConfirm table for LINQ to SQL, holding a SmallInt key, a description of
' up to 250 characters and the MW_MemberCompanyGroup rows whose MW_ProjectConfirm column matches
' the key. Setters notify before and after a real change so a DataContext can record edits. The
' child set's callbacks keep each child's MW_ProjectConfirm1 reference in step with its
' membership.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectConfirm")>  _
Public Class MW_ProjectConfirm
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MW_MemberCompanyGroups As EntitySet(Of MW_MemberCompanyGroup)
	
	Public Sub New()
		MyBase.New
		' Created here because the MW_MemberCompanyGroups getter returns this field as is; the two
		' callbacks run whenever an item is added to or removed from the set.
		Me._MW_MemberCompanyGroups = New EntitySet(Of MW_MemberCompanyGroup)(AddressOf Me.attach_MW_MemberCompanyGroups, AddressOf Me.detach_MW_MemberCompanyGroups)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectConfirm_MW_MemberCompanyGroup", Storage:="_MW_MemberCompanyGroups", ThisKey:="ID", OtherKey:="MW_ProjectConfirm")>  _
	Public Property MW_MemberCompanyGroups() As EntitySet(Of MW_MemberCompanyGroup)
		Get
			Return Me._MW_MemberCompanyGroups
		End Get
		Set
			' Assign fills the existing set rather than replacing the field, so the attach and
			' detach callbacks wired in the constructor stay in effect.
			Me._MW_MemberCompanyGroups.Assign(value)
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		' Raising is skipped when no handler is subscribed; PropertyChangingEvent is the hidden
		' field Visual Basic creates for the event.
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
	
	Private Sub attach_MW_MemberCompanyGroups(ByVal entity As MW_MemberCompanyGroup)
		Me.SendPropertyChanging
		entity.MW_ProjectConfirm1 = Me
	End Sub
	
	Private Sub detach_MW_MemberCompanyGroups(ByVal entity As MW_MemberCompanyGroup)
		Me.SendPropertyChanging
		entity.MW_ProjectConfirm1 = Nothing
	End Sub
End Class
