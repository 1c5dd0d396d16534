' Maps each row of the dbo.CandidateSettingCityDuration table to an object for LINQ to SQL. It
' holds an identity key, three nullable foreign-key columns each paired with a parent reference,
' and one plain nullable column. Every setter skips equal values and raises PropertyChanging
' before the write and PropertyChanged after it, so a DataContext listening to those events can
' track edits. Each key and its parent reference must stay in step. The reference setters rewrite
' the key and move this row between the parents' CandidateSettingCityDurations collections. The
' key setters refuse to run once the reference has been loaded or assigned.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CandidateSettingCityDuration")>  _
Public Class CandidateSettingCityDuration
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' raise, so listeners learn that this row is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
    
    Private _MW_Validation As System.Nullable(Of Short)
    
    Private _BI_EsRegion As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Holds the parent BI_City object matching the BI_City key column; the two must agree, and the
    ''' setters below keep them so.
    ''' </summary>
    Private _BI_City1 As System.Data.Linq.EntityRef(Of BI_City)
    
    Private _MW_BaseGroupProjectType1 As System.Data.Linq.EntityRef(Of MW_BaseGroupProjectType)
    
    Private _MW_Validation1 As System.Data.Linq.EntityRef(Of MW_Validation)
    
    ''' <summary>
    ''' Each EntityRef starts as the default structure, with no entity and HasLoadedOrAssignedValue
    ''' False, which is what lets the key setters accept a value on a fresh object.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_City1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_City))
        Me._MW_BaseGroupProjectType1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_BaseGroupProjectType))
        Me._MW_Validation1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_Validation))
    End Sub
    
    ''' <summary>
    ''' The database generates this identity value, and AutoSync.OnInsert has LINQ to SQL copy it
    ''' back into _ID after an insert, so a new row reads 0 here until it is submitted.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            If (Me._BI_City.Equals(value) = false) Then
                ' Once the parent reference has been loaded or assigned, BI_City1 owns this key,
                ' and changing the raw number would leave the two disagreeing, so it throws
                ' instead. Assigning the current value never reaches this check, because the outer
                ' comparison fails first.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
    Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._MW_BaseGroupProjectType
        End Get
        Set
            If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
                If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_BaseGroupProjectType = value
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the other nullable columns, this one has no parent reference in the class, so it can
    ''' be changed at any time without the foreign-key check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>  _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            If (Me._BI_EsRegion.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey tie the BI_City column to the parent's ID, and IsForeignKey marks this
    ''' row as the child side of the link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_CandidateSettingCityDuration", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The second test makes the setter run even when the new value equals the current one,
            ' provided the reference was never loaded or assigned. Example: on a fresh object with
            ' BI_City = 3, assigning Nothing here still runs. It clears the key to null and marks
            ' the reference assigned, and from then on setting BI_City throws.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old parent drops this row before the new parent gains it, so the row is
                ' never listed under two parents at once.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.CandidateSettingCityDurations.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.CandidateSettingCityDurations.Add(Me)
                    ' The key is written straight to the field, which bypasses the BI_City
                    ' setter's check and its events, so only BI_City1 is announced. Example:
                    ' assigning a city whose ID is 7 makes BI_City 7, and assigning Nothing resets
                    ' it to null.
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same steps as BI_City1, keeping the MW_BaseGroupProjectType key and the parent's
    ''' CandidateSettingCityDurations collection in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_CandidateSettingCityDuration", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType1.Entity
        End Get
        Set
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_BaseGroupProjectType1.Entity = Nothing
                    previousValue.CandidateSettingCityDurations.Remove(Me)
                End If
                Me._MW_BaseGroupProjectType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.CandidateSettingCityDurations.Add(Me)
                    Me._MW_BaseGroupProjectType = value.ID
                Else
                    Me._MW_BaseGroupProjectType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_BaseGroupProjectType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_CandidateSettingCityDuration", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.CandidateSettingCityDurations.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.CandidateSettingCityDurations.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called before each field write, so a listener can record the row while it still holds the
    ''' old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called after the write with the property's own name. A reference setter reports only the
    ''' reference name, even though it also changes the key column.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
