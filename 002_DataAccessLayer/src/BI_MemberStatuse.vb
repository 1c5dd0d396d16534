' Maps one row of dbo.BI_MemberStatuse for LINQ to SQL, with a one-to-many link to MemberCore rows
' and a many-to-one link to an MW_Validation row. The nullable MW_Validation column and the
' MW_Validation1 reference hold the same link twice. The reference setter rewrites the column, and
' the column setter refuses changes once the reference is loaded or assigned. Scalar setters
' compare, raise PropertyChanging, store, then raise PropertyChanged. The MemberCores collection
' calls attach and detach so that children gain or lose their back-reference to this status.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BI_MemberStatuse")>  _
Partial Public Class BI_MemberStatuse
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    ''' <summary>
    ''' Shared across all instances and every PropertyChanging event; its empty name says only that
    ''' this entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Integer
	
    Private _Description As String
	
    Private _EntityCode As String
	
    Private _MW_Validation As Nullable(Of Short)
	
    Private _MemberCores As EntitySet(Of MemberCore)
	
    Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
    Public Sub New()
        MyBase.New
        Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
        ' Starts empty and neither loaded nor assigned, so the MW_Validation column can still be
        ' set directly until something reads or assigns MW_Validation1.
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
    End Sub
	
    ''' <summary>
    ''' Database-generated identity, copied back into _ID by AutoSync.OnInsert once an insert is
    ''' submitted; a new object holds 0 before that.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' raises no events, while setting 3 over Nothing does.
            If (Me._MW_Validation.Equals(value) = false) Then
                ' Once the reference is loaded or assigned, changing only the key would put the
                ' two out of step, so this throws and the change has to go through MW_Validation1.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberStatuse_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="BI_MemberStatuse")>  _
    Public Property MemberCores() As EntitySet(Of MemberCore)
        Get
            Return Me._MemberCores
        End Get
        Set
            ' Assign replaces the contents rather than the instance, so attach and detach run for
            ' each member core added or dropped.
            Me._MemberCores.Assign(value)
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BI_MemberStatuse", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set
            ' The old parent is captured before anything changes so that it can be unhooked below.
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' Proceeds when a different parent is given. It also proceeds when the same value,
            ' even Nothing, is set while the reference has never been loaded or assigned, and that
            ' call marks it assigned.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before Remove so that, if removal re-enters this
                    ' setter with Nothing, the setter finds no previous value and stops at the
                    ' check above.
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.BI_MemberStatuses.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The reference already holds value here, so a re-entrant set with this same
                    ' parent would find it unchanged and assigned and do nothing.
                    value.BI_MemberStatuses.Add(Me)
                    ' Writes the field directly rather than through MW_Validation, whose guard
                    ' would throw now that the reference is assigned; with no parent the key goes
                    ' back to Nothing below.
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = CType(Nothing,Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Raised before any field changes so a tracking subscriber can record the old values
            ' first.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
    Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        ' Raised on this status before the member core's reference is pointed here, so both sides
        ' are reported as changing.
        entity.BI_MemberStatuse1 = Me
    End Sub
	
    Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging
        entity.BI_MemberStatuse1 = Nothing
    End Sub
End Class
