''' <summary>
''' Maps one row of the dbo.MemberCoreScoreSanad table to an object that LINQ to SQL can query,
''' track and save. Each column is a private field behind a property. Each setter skips unchanged
''' values, raises PropertyChanging before writing and raises PropertyChanged after. Six nullable
''' key columns are each paired with an EntityRef field and an association property, and the two
''' sides of each pair are kept in step. The association setter writes the key field directly, and
''' the key setter refuses a change once its reference is loaded or assigned. Association setters
''' also update the related object's MemberCoreScoreSanads collection, so both ends of the link
''' agree in memory.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreScoreSanad")> _
Public Class MemberCoreScoreSanad
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args object serves every PropertyChanging notification from every instance, so
    ''' raising the event allocates nothing. Because it is built once with no property name,
    ''' handlers cannot tell from it which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity primary key; it keeps its default value until the row is
    ''' inserted and the database value is copied back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Holds the key of the related MemberCore row. Whenever MemberCore1 assigns a related object,
    ''' this field is set to that object's ID.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _PercentScore As System.Nullable(Of Short)
    
    Private _BI_MemberScoreSanadType As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Dates and times are stored as fixed-width character text rather than date types, so this
    ''' class does no parsing or range check and compares them as plain strings.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _SanadDate As String
    
    Private _SanadTime As String
    
    Private _UserFullName As String
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _ScoreSanad As System.Nullable(Of Double)
    
    Private _MemberCoreActivityID As System.Nullable(Of Decimal)
    
    Private _UserComment As String
    
    Private _MW_Validation As System.Nullable(Of Short)
    
    ''' <summary>
    ''' These six EntityRef fields hold the related objects for the six key columns above. Each one
    ''' reports HasLoadedOrAssignedValue only after an object is loaded for it or assigned through
    ''' its association property.
    ''' </summary>
    Private _BI_MemberScoreSanadType1 As System.Data.Linq.EntityRef(Of BI_MemberScoreSanadType)
    
    Private _MemberCoreSpecialization1 As System.Data.Linq.EntityRef(Of MemberCoreSpecialization)
    
    Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)
    
    Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)
    
    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Gives every EntityRef a fresh empty value, so no association counts as loaded or assigned on
    ''' a new instance. The scalar key setters can then change keys freely until a related object is
    ''' attached.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_MemberScoreSanadType1 = New System.Data.Linq.EntityRef(Of BI_MemberScoreSanadType)()
        Me._MemberCoreSpecialization1 = New System.Data.Linq.EntityRef(Of MemberCoreSpecialization)()
        Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)()
        Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)()
        Me._ProjectNID1 = New System.Data.Linq.EntityRef(Of ProjectNID)()
        Me._MemberCore1 = New System.Data.Linq.EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated together with AutoSync.OnInsert makes LINQ to SQL read the identity value back
    ''' into _ID after an insert, so a new object's ID is only meaningful after SubmitChanges has
    ''' run.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Plain equality on Decimal means that writing the same number again, for example 5
            ' over 5, raises no events; only a different value goes through the notify-and-write
            ' sequence.
            If ((Me._ID = value)  _
                        = false) Then 
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number. Setting Nothing over Nothing therefore does nothing, while changing
            ' Nothing to 12 raises both events.
            If (Me._MemberCore.Equals(value) = false) Then 
                ' Once MemberCore1 has been loaded or assigned, changing only the raw key would
                ' leave the reference pointing at a different row, so the setter throws instead.
                ' In that state the link must be changed through MemberCore1. The check runs
                ' before SendPropertyChanging, so a rejected set raises no event and leaves the
                ' field untouched.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Raising PropertyChanging before the field is written lets a tracking DataContext
                ' copy the original values first. Writing the field first would make the tracker
                ' record the new value as the original.
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt maps to Short, so the column holds -32768 to 32767; the setter itself puts no
    ''' narrower range on the score.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PercentScore", DbType:="SmallInt")> _
    Public Property PercentScore() As System.Nullable(Of Short)
        Get
            Return Me._PercentScore
        End Get
        Set
            If (Me._PercentScore.Equals(value) = false) Then 
                Me.SendPropertyChanging
                Me._PercentScore = value
                Me.SendPropertyChanged("PercentScore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberScoreSanadType", DbType:="Int")> _
    Public Property BI_MemberScoreSanadType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberScoreSanadType
        End Get
        Set
            If (Me._BI_MemberScoreSanadType.Equals(value) = false) Then 
                ' Same guard as the MemberCore key: once BI_MemberScoreSanadType1 holds a loaded
                ' or assigned object, this key can only change through that association property.
                If Me._BI_MemberScoreSanadType1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_MemberScoreSanadType = value
                Me.SendPropertyChanged("BI_MemberScoreSanadType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then 
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is fixed-width NChar(10), and SQL Server pads shorter values with trailing
    ''' spaces. A value read back can therefore be longer than the one written, and it will not
    ''' compare equal to the unpadded text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' String.Equals with two String arguments is ordinal and case-sensitive, and it treats
            ' two Nothing values as equal. Replacing "A" with "a" counts as a change and raises
            ' both events.
            If (String.Equals(Me._ModifiedDate, value) = false) Then 
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="Char(10)")> _
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set
            If (String.Equals(Me._SanadDate, value) = false) Then 
                Me.SendPropertyChanging
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(5) is also fixed width, so text shorter than five characters comes back padded with
    ''' spaces from the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="Char(5)")> _
    Public Property SanadTime() As String
        Get
            Return Me._SanadTime
        End Get
        Set
            If (String.Equals(Me._SanadTime, value) = false) Then 
                Me.SendPropertyChanging
                Me._SanadTime = value
                Me.SendPropertyChanged("SanadTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No length check happens here; text longer than the column allows is only found out when the
    ''' database receives it on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")> _
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set
            If (String.Equals(Me._UserFullName, value) = false) Then 
                Me.SendPropertyChanging
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then 
                ' Once ProjectNID1 is loaded or assigned, this key is locked the same way, and the
                ' exception is thrown before any event fires.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set
            If (Me._MemberCoreSpecialization.Equals(value) = false) Then 
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the Decimal keys, this key and MW_MemberTask map SmallInt to Short, and the matching
    ''' association setters copy the related object's ID into them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then 
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then 
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then 
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Float maps to Double, and Nullable Equals compares it exactly. A recomputed score such as
    ''' 0.1 + 0.2 set over a stored 0.3 differs in its last bits, so it counts as a change and
    ''' raises events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScoreSanad", DbType:="Float")> _
    Public Property ScoreSanad() As System.Nullable(Of Double)
        Get
            Return Me._ScoreSanad
        End Get
        Set
            If (Me._ScoreSanad.Equals(value) = false) Then 
                Me.SendPropertyChanging
                Me._ScoreSanad = value
                Me.SendPropertyChanged("ScoreSanad")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This Decimal(36,0) column has no EntityRef or association property, so it can be set at any
    ''' time and no related object is kept in step with it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityID", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityID() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityID
        End Get
        Set
            If (Me._MemberCoreActivityID.Equals(value) = false) Then 
                Me.SendPropertyChanging
                Me._MemberCoreActivityID = value
                Me.SendPropertyChanged("MemberCoreActivityID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(250)")> _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set
            If (String.Equals(Me._UserComment, value) = false) Then 
                Me.SendPropertyChanging
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like MemberCoreActivityID, this is a plain SmallInt column with no association, so it has no
    ''' foreign-key guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then 
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey pair this class's BI_MemberScoreSanadType column with the related
    ''' type's ID. IsForeignKey marks this side as the one that stores the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberScoreSanadType_MemberCoreScoreSanad", Storage:="_BI_MemberScoreSanadType1", ThisKey:="BI_MemberScoreSanadType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_MemberScoreSanadType1() As BI_MemberScoreSanadType
        Get
            ' When the object is attached to a DataContext with deferred loading, reading Entity
            ' can load the related row on demand. After that the reference counts as loaded, and
            ' the scalar key setter will throw on any change.
            Return Me._BI_MemberScoreSanadType1.Entity
        End Get
        Set
            Dim previousValue As BI_MemberScoreSanadType = Me._BI_MemberScoreSanadType1.Entity
            ' The second clause makes the body run even when the same object is assigned, or
            ' Nothing over Nothing, as long as the reference was never loaded or assigned. The
            ' first assignment therefore always marks the reference as assigned and syncs the key
            ' field.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_MemberScoreSanadType1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    ' The reference is cleared before Remove is called on the old parent's
                    ' collection. If that removal leads back into this setter with Nothing, the
                    ' condition above finds equal values on an assigned reference and does
                    ' nothing, so there is no recursion.
                    Me._BI_MemberScoreSanadType1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                Me._BI_MemberScoreSanadType1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    value.MemberCoreScoreSanads.Add(Me)
                    ' The key is written to the field directly because the key property's setter
                    ' would now throw, since the reference was just assigned. For example,
                    ' assigning an object with ID 3 over one with ID 1 takes this row out of the
                    ' first collection, adds it to the second, and leaves BI_MemberScoreSanadType
                    ' at 3.
                    Me._BI_MemberScoreSanadType = value.ID
                Else
                    ' Assigning Nothing detaches the relation and empties the key, so the row is
                    ' saved with a null in that column.
                    Me._BI_MemberScoreSanadType = CType(Nothing, System.Nullable(Of Integer))
                End If
                ' The notification names the association property, not the key, so a handler
                ' watching only BI_MemberScoreSanadType gets no PropertyChanged even though that
                ' value moved.
                Me.SendPropertyChanged("BI_MemberScoreSanadType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreScoreSanad", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            ' Same rule as the other association setters: the body runs for a different object, or
            ' for any first assignment to a reference that was never loaded or assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    value.MemberCoreScoreSanads.Add(Me)
                    ' After this line the Decimal key equals the ID of the assigned
                    ' specialization, and the MemberCoreSpecialization property can no longer
                    ' change it directly.
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreScoreSanad", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' Order matters in every association setter below: notify changing, unlink the old
            ' parent, link the new parent, sync the key, then notify changed.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    value.MemberCoreScoreSanads.Add(Me)
                    ' The related object's ID is copied into the Short key field, so the stored
                    ' key always follows the object that was assigned.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreScoreSanad", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    ' The row is added to the new task's collection only after Entity is set, so
                    ' the reference already points at the new task when it enters that collection.
                    value.MemberCoreScoreSanads.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreScoreSanad", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                ' Assigning the same ProjectNID object that is already loaded fails the check
                ' above and leaves the collections and the key as they are.
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    value.MemberCoreScoreSanads.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreScoreSanad", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Example with Nothing: if the current MemberCore has ID 9, assigning Nothing clears
            ' the reference, removes this row from that object's MemberCoreScoreSanads, leaves the
            ' key empty, and raises one changing and one changed event.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then 
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then 
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreScoreSanads.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = false) Then 
                    value.MemberCoreScoreSanads.Add(Me)
                    ' The Decimal key is set from the new MemberCore's ID, so a MemberCore that
                    ' has not been inserted yet passes on whatever ID it holds at that moment.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A tracking DataContext can subscribe here, and each setter raises this event once before it
    ''' writes a field.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in the class goes through this method. The null test skips the raise when
    ''' nobody is subscribed, and Overridable lets a derived class add to or replace the
    ''' notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then 
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then 
            ' A new args object is built on each call, carrying the property name the setter
            ' passed. A key changed through an association is therefore reported under the
            ' association property's name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
