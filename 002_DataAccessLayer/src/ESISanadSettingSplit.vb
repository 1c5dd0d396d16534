' Maps one row of the dbo.ESISanadSettingSplit table to an object for LINQ to SQL: an integer
' primary key, a percentage, a description, an order number and four nullable foreign keys. Each
' foreign key is kept twice, as a raw column value and as an EntityRef to the referenced object.
' The reference setters write the raw key, and once a reference is loaded or assigned the raw key
' can only change through that reference. Every setter raises PropertyChanging before writing and
' PropertyChanged after. The OwnerSanads collection and the four reference setters keep both sides
' of each relation in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Each mapped property names its backing field through Storage, so LINQ to SQL reads and writes
''' those fields directly when it materializes rows, without running the setters.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ESISanadSettingSplit")>  _
Public Class ESISanadSettingSplit
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared argument object with an empty property name serves every PropertyChanging raise,
    ''' so no property name is reported and nothing is allocated for each change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _ESISanadSetting As System.Nullable(Of Integer)
    
    Private _PercentSplit As System.Nullable(Of Double)
    
    Private _Description As String
    
    Private _MW_ESISanadSplitType As System.Nullable(Of Short)
    
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _BaseFormTemplate As System.Nullable(Of Decimal)
    
    Private _SeqOrder As System.Nullable(Of Short)
    
    Private _OwnerSanads As EntitySet(Of OwnerSanad)
    
    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
    
    Private _ESISanadSetting1 As EntityRef(Of ESISanadSetting)
    
    Private _MW_ESISanadSplitType1 As EntityRef(Of MW_ESISanadSplitType)
    
    Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
    
    Public Sub New()
        MyBase.New
        ' The set gets the attach and detach callbacks, so adding or removing an OwnerSanad also
        ' sets or clears its back-reference. The four EntityRefs start empty, so
        ' HasLoadedOrAssignedValue stays false until a load or an assignment.
        Me._OwnerSanads = New EntitySet(Of OwnerSanad)(AddressOf Me.attach_OwnerSanads, AddressOf Me.detach_OwnerSanads)
        Me._BI_ProjectReqType1 = New EntityRef(Of BI_ProjectReqType)()
        Me._ESISanadSetting1 = New EntityRef(Of ESISanadSetting)()
        Me._MW_ESISanadSplitType1 = New EntityRef(Of MW_ESISanadSplitType)()
        Me._BaseFormTemplate1 = New EntityRef(Of BaseFormTemplate)()
    End Sub
    
    ''' <summary>
    ''' The setter compares first, so writing the same value raises no events. For example, when ID
    ''' is 10, assigning 10 does nothing, while assigning 11 raises PropertyChanging, stores 11,
    ''' then raises PropertyChanged for ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESISanadSetting", DbType:="Int")>  _
    Public Property ESISanadSetting() As System.Nullable(Of Integer)
        Get
            Return Me._ESISanadSetting
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty and a filled value as
            ' different, so going from Nothing to 5 counts as a change while Nothing to Nothing
            ' does not.
            If (Me._ESISanadSetting.Equals(value) = false) Then
                ' Once ESISanadSetting1 holds a loaded or assigned object, the raw key cannot
                ' change on its own, because it would then disagree with that object. For example,
                ' after ESISanadSetting1 is set to a setting with ID 4, assigning 7 here throws,
                ' while assigning 4 again fails the inequality check and does nothing.
                If (Me._ESISanadSetting1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ESISanadSetting = value
                Me.SendPropertyChanged("ESISanadSetting")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentSplit", DbType:="Float")>  _
    Public Property PercentSplit() As System.Nullable(Of Double)
        Get
            Return Me._PercentSplit
        End Get
        Set
            If (Me._PercentSplit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentSplit = value
                Me.SendPropertyChanged("PercentSplit")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals with two arguments accepts Nothing on either side, so no separate null
            ' check is needed. The comparison is ordinal and case-sensitive, so a change of letter
            ' case alone still counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ESISanadSplitType", DbType:="SmallInt")>  _
    Public Property MW_ESISanadSplitType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ESISanadSplitType
        End Get
        Set
            If (Me._MW_ESISanadSplitType.Equals(value) = false) Then
                If (Me._MW_ESISanadSplitType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_ESISanadSplitType = value
                Me.SendPropertyChanged("MW_ESISanadSplitType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                If (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A whole number held in a decimal type; BaseFormTemplate1's setter copies the referenced
    ''' object's ID into this field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set
            If (Me._BaseFormTemplate.Equals(value) = false) Then
                If (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SeqOrder", DbType:="SmallInt")>  _
    Public Property SeqOrder() As System.Nullable(Of Short)
        Get
            Return Me._SeqOrder
        End Get
        Set
            If (Me._SeqOrder.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SeqOrder = value
                Me.SendPropertyChanged("SeqOrder")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESISanadSettingSplit_OwnerSanad", Storage:="_OwnerSanads", ThisKey:="ID", OtherKey:="ESISanadSettingSplit")>  _
    Public Property OwnerSanads() As EntitySet(Of OwnerSanad)
        Get
            Return Me._OwnerSanads
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping the field, so
            ' the attach and detach callbacks wired in the constructor stay in force for the new
            ' items.
            Me._OwnerSanads.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ESISanadSettingSplit", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            ' The old object is captured before anything changes so it can be detached afterwards.
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            ' The body runs when the object differs, or when the reference was never loaded or
            ' assigned. The second case lets a first assignment of Nothing on a new instance still
            ' mark the reference as assigned and clear the raw key.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this object is removed from the old parent's
                    ' ESISanadSettingSplits. Any call back into this setter during that removal
                    ' then sees no previous object and an already assigned reference, and returns
                    ' without doing anything.
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.ESISanadSettingSplits.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The new parent's collection gains this object, and the raw key copies the
                    ' parent's ID. With a parent whose ID is 12, BI_ProjectReqType becomes 12;
                    ' with Nothing, it becomes empty.
                    value.ESISanadSettingSplits.Add(Me)
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same steps as BI_ProjectReqType1, applied to the ESISanadSetting key: detach from the old
    ''' setting, attach to the new one, then copy its ID or clear the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESISanadSetting_ESISanadSettingSplit", Storage:="_ESISanadSetting1", ThisKey:="ESISanadSetting", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ESISanadSetting1() As ESISanadSetting
        Get
            Return Me._ESISanadSetting1.Entity
        End Get
        Set
            Dim previousValue As ESISanadSetting = Me._ESISanadSetting1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._ESISanadSetting1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ESISanadSetting1.Entity = Nothing
                    previousValue.ESISanadSettingSplits.Remove(Me)
                End If
                Me._ESISanadSetting1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ESISanadSettingSplits.Add(Me)
                    Me._ESISanadSetting = value.ID
                Else
                    Me._ESISanadSetting = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("ESISanadSetting1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same steps for the split type; its key is a Short, so the referenced object's ID goes into a
    ''' Nullable Short.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESISanadSplitType_ESISanadSettingSplit", Storage:="_MW_ESISanadSplitType1", ThisKey:="MW_ESISanadSplitType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ESISanadSplitType1() As MW_ESISanadSplitType
        Get
            Return Me._MW_ESISanadSplitType1.Entity
        End Get
        Set
            Dim previousValue As MW_ESISanadSplitType = Me._MW_ESISanadSplitType1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_ESISanadSplitType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ESISanadSplitType1.Entity = Nothing
                    previousValue.ESISanadSettingSplits.Remove(Me)
                End If
                Me._MW_ESISanadSplitType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ESISanadSettingSplits.Add(Me)
                    Me._MW_ESISanadSplitType = value.ID
                Else
                    Me._MW_ESISanadSplitType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ESISanadSplitType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same steps for the form template, whose ID lands in the Decimal(36,0) key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_ESISanadSettingSplit", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.ESISanadSettingSplits.Remove(Me)
                End If
                Me._BaseFormTemplate1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ESISanadSettingSplits.Add(Me)
                    Me._BaseFormTemplate = value.ID
                Else
                    Me._BaseFormTemplate = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter calls this before writing, so a listener such as the LINQ to SQL change tracker
    ''' can copy the original values first. The check on the hidden event field skips the raise when
    ''' nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called after the write, with the property name, so listeners can refresh that one property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' OwnerSanads calls this when an item is added; PropertyChanging marks this object as changing
    ''' before the item's back-reference is pointed here.
    ''' </summary>
    Private Sub attach_OwnerSanads(ByVal entity As OwnerSanad)
        Me.SendPropertyChanging
        entity.ESISanadSettingSplit1 = Me
    End Sub
    
    ''' <summary>
    ''' OwnerSanads calls this when an item is removed; PropertyChanging is raised here too, then
    ''' the item's back-reference is cleared.
    ''' </summary>
    Private Sub detach_OwnerSanads(ByVal entity As OwnerSanad)
        Me.SendPropertyChanging
        entity.ESISanadSettingSplit1 = Nothing
    End Sub
End Class
