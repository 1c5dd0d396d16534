' Maps rows of the dbo.BI_MemberSanadTariff table to objects that LINQ to SQL can track and save.
' Each column setter compares the new value with the stored one, and only when they differ raises
' PropertyChanging before writing the field and PropertyChanged after it, so a change tracker sees
' the old state first. The MemberCoreTariffSanads set and the MW_MemberSanadValue1 reference keep
' both ends of their associations consistent. The set's attach and detach callbacks update each
' child's back-reference. The reference setter moves this row between parent collections and
' copies the parent's ID into the foreign-key field.
Option Explicit On
Option Strict On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BI_MemberSanadTariff")>  _
Public Class BI_MemberSanadTariff
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging event,
    ''' because these setters never name the property that is about to change; no new object is
    ''' allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _Comment As String
    
    Private _MW_MemberSanadValue As System.Nullable(Of Short)
    
    Private _FixSanadValue As System.Nullable(Of Integer)
    
    Private _PayCode As String
    
    ''' <summary>
    ''' Child rows whose BI_MemberSanadTariff column holds this row's ID; created once in the
    ''' constructor and never replaced afterwards.
    ''' </summary>
    Private _MemberCoreTariffSanads As EntitySet(Of MemberCoreTariffSanad)
    
    ''' <summary>
    ''' EntityRef is a structure, so resetting it in the constructor leaves it with no loaded or
    ''' assigned entity until the setter runs or the DataContext loads the parent.
    ''' </summary>
    Private _MW_MemberSanadValue1 As EntityRef(Of MW_MemberSanadValue)
    
    Public Sub New()
        MyBase.New
        ' Passing this object's attach and detach handlers means adding a child to or removing it
        ' from the collection also rewrites that child's reference back to this tariff.
        Me._MemberCoreTariffSanads = New EntitySet(Of MemberCoreTariffSanad)(AddressOf Me.attach_MemberCoreTariffSanads, AddressOf Me.detach_MemberCoreTariffSanads)
        Me._MW_MemberSanadValue1 = CType(Nothing,EntityRef(Of MW_MemberSanadValue))
    End Sub
    
    ''' <summary>
    ''' The database generates the identity value. AutoSync.OnInsert makes LINQ to SQL read the
    ''' generated number back into _ID after an insert, so a value set here before insertion is
    ''' overwritten.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value raises no events, so the row is not marked modified by a
            ' no-op assignment.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter itself accepts Nothing; the NOT NULL column rule only takes effect when the row
    ''' is written to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Shared String.Equals compares ordinally and treats two Nothing values as equal, so
            ' replacing Nothing with Nothing is not a change, while Nothing versus an empty string
            ' is.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals counts two empty values as equal and an empty value as different
            ' from any number, so going from Nothing to 0 is treated as a change.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Dates are kept as fixed-length ten-character text, so a shorter value comes back from SQL
    ''' Server padded with trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(350)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
    Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberSanadValue
        End Get
        Set
            ' Once the MW_MemberSanadValue1 reference has been loaded or assigned, the key can
            ' only change through that reference, so the raw key and the referenced object cannot
            ' disagree.
            If (Me._MW_MemberSanadValue.Equals(value) = false) Then
                If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberSanadValue = value
                Me.SendPropertyChanged("MW_MemberSanadValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixSanadValue", DbType:="Int")>  _
    Public Property FixSanadValue() As System.Nullable(Of Integer)
        Get
            Return Me._FixSanadValue
        End Get
        Set
            If (Me._FixSanadValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FixSanadValue = value
                Me.SendPropertyChanged("FixSanadValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayCode", DbType:="NVarChar(250)")>  _
    Public Property PayCode() As String
        Get
            Return Me._PayCode
        End Get
        Set
            If (String.Equals(Me._PayCode, value) = false) Then
                Me.SendPropertyChanging
                Me._PayCode = value
                Me.SendPropertyChanged("PayCode")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link matching this row's ID against the child's BI_MemberSanadTariff column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberSanadTariff_MemberCoreTariffSanad", Storage:="_MemberCoreTariffSanads", ThisKey:="ID", OtherKey:="BI_MemberSanadTariff")>  _
    Public Property MemberCoreTariffSanads() As EntitySet(Of MemberCoreTariffSanad)
        Get
            Return Me._MemberCoreTariffSanads
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than the set object, and the
            ' detach and attach handlers run for the removed and added children.
            Me._MemberCoreTariffSanads.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberSanadValue_BI_MemberSanadTariff", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
        Get
            Return Me._MW_MemberSanadValue1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
            ' The setter proceeds when a different object is given, or when the reference was
            ' never loaded or assigned, so even assigning Nothing to an untouched reference marks
            ' it assigned.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The entity is cleared before removal because Remove runs the old parent's
                    ' detach handler, which sets this property to Nothing again; that nested call
                    ' then finds Nothing already in place and does nothing.
                    Me._MW_MemberSanadValue1.Entity = Nothing
                    previousValue.BI_MemberSanadTariffs.Remove(Me)
                End If
                Me._MW_MemberSanadValue1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Add runs the new parent's attach handler, which sets this property to the
                    ' same value; because Entity already holds it, that nested call exits
                    ' immediately.
                    value.BI_MemberSanadTariffs.Add(Me)
                    ' The key is written to the field directly, bypassing the guard in the
                    ' MW_MemberSanadValue setter that would otherwise throw. For example, a parent
                    ' with ID 7 leaves _MW_MemberSanadValue at 7.
                    Me._MW_MemberSanadValue = CType(value.ID,System.Nullable(Of Short))
                Else
                    Me._MW_MemberSanadValue = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberSanadValue1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate that Visual Basic generates for the event;
        ' checking it skips raising when there are no subscribers.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when a child is added to MemberCoreTariffSanads. It signals a change on this parent,
    ''' then sets the child's reference, which also copies this ID into the child's key.
    ''' </summary>
    Private Sub attach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging
        entity.BI_MemberSanadTariff1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a child leaves the set. Clearing the child's reference also empties its key
    ''' column, so the child no longer points at this tariff.
    ''' </summary>
    Private Sub detach_MemberCoreTariffSanads(ByVal entity As MemberCoreTariffSanad)
        Me.SendPropertyChanging
        entity.BI_MemberSanadTariff1 = Nothing
    End Sub
End Class
