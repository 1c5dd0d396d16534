''' <summary>
''' Maps one row of dbo.MemberCoreActivityRequestSanad for LINQ to SQL, with a database-generated
''' decimal key, many plain columns and three foreign keys, each paired with an EntityRef holding
''' the related object. Every mapped setter acts only on a real change, raising PropertyChanging
''' before the write and PropertyChanged after it, so a listening change tracker can capture the old
''' state first. The association setters keep both sides in step: they detach this row from the old
''' parent's MemberCoreActivityRequestSanads, attach it to the new parent's collection and copy the
''' parent's ID into the foreign-key field.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityRequestSanad")>  _
Public Class MemberCoreActivityRequestSanad
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As Decimal

    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MemberShipESNo As String

    Private _RefNO As String

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _MetrajProject As System.Nullable(Of Double)

    Private _TotalPayValue As System.Nullable(Of Long)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MemberCoreValue As System.Nullable(Of Long)

    Private _SanadDate As String

    Private _SanadTime As String

    Private _ConfirmTotalValue As String

    Private _ConfirmMemberCoreValue As String

    Private _PaidMemberCoreValue As System.Nullable(Of Long)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _RefPay As String

    Private _MW_MemberCoreActivityRequestSanadType As System.Nullable(Of Short)

    Private _UserComment As String

    Private _MW_MemberSanadValue As System.Nullable(Of Short)

    Private _PricePerMeter As System.Nullable(Of Integer)

    Private _ParnetID As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This holds the loaded or assigned MW_MemberCourse object for the MW_MemberCourse key. It and
    ''' the two EntityRef fields below are kept in step with their scalar keys by the association
    ''' setters.
    ''' </summary>
    Private _MW_MemberCourse1 As Data.Linq.EntityRef(Of MW_MemberCourse)

    Private _MW_MemberSanadValue1 As Data.Linq.EntityRef(Of MW_MemberSanadValue)

    Private _MemberCoreActivityRequest1 As Data.Linq.EntityRef(Of MemberCoreActivityRequest)

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event on every instance, so handlers cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
        ' Resetting each EntityRef to its default leaves it with no loaded or assigned value.
        ' Until an association property is set or loaded, the matching foreign-key scalar can
        ' still be written directly.
        Me._MW_MemberCourse1 = CType(Nothing, Data.Linq.EntityRef(Of MW_MemberCourse))
        Me._MW_MemberSanadValue1 = CType(Nothing, Data.Linq.EntityRef(Of MW_MemberSanadValue))
        Me._MemberCoreActivityRequest1 = CType(Nothing, Data.Linq.EntityRef(Of MemberCoreActivityRequest))
    End Sub
    
    ''' <summary>
    ''' IDENTITY plus AutoSync.OnInsert means the database creates the key and LINQ to SQL writes it
    ''' back into _ID after insert. A new, unsaved row therefore reads 0, the Decimal default.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and compares the numbers
            ' otherwise, so writing the same value, or Nothing over Nothing, raises no events.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Once the MemberCoreActivityRequest1 reference has been loaded or assigned, the
                ' raw key is locked to stop it from disagreeing with the referenced object. To
                ' change the parent, assign MemberCoreActivityRequest1 instead, which updates this
                ' field itself.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' MemberCore has no association here, so unlike the three foreign-key properties it
            ' can be changed at any time.
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
    Public Property MemberShipESNo() As String
        Get
            Return Me._MemberShipESNo
        End Get
        Set
            If (String.Equals(Me._MemberShipESNo, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberShipESNo = value
                Me.SendPropertyChanged("MemberShipESNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNO", DbType:="NVarChar(250)")>  _
    Public Property RefNO() As String
        Get
            Return Me._RefNO
        End Get
        Set
            If (String.Equals(Me._RefNO, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNO = value
                Me.SendPropertyChanged("RefNO")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajProject", DbType:="Float")>  _
    Public Property MetrajProject() As System.Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set
            ' For Nullable(Of Double), Equals uses Double.Equals on the values, so NaN written
            ' over NaN counts as unchanged, and Nothing differs from 0.
            If (Me._MetrajProject.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MetrajProject = value
                Me.SendPropertyChanged("MetrajProject")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalPayValue", DbType:="BigInt")>  _
    Public Property TotalPayValue() As System.Nullable(Of Long)
        Get
            Return Me._TotalPayValue
        End Get
        Set
            If (Me._TotalPayValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalPayValue = value
                Me.SendPropertyChanged("TotalPayValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                ' This is the same lock as on MemberCoreActivityRequest: with MW_MemberCourse1
                ' loaded or assigned, a direct write throws
                ' ForeignKeyReferenceAlreadyHasValueException. Set MW_MemberCourse1 instead.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValue", DbType:="BigInt")>  _
    Public Property MemberCoreValue() As System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValue
        End Get
        Set
            If (Me._MemberCoreValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreValue = value
                Me.SendPropertyChanged("MemberCoreValue")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The sanad date and time are kept as free text, so no date format or range is enforced here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NVarChar(250)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="NVarChar(250)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmTotalValue", DbType:="NVarChar(250)")>  _
    Public Property ConfirmTotalValue() As String
        Get
            Return Me._ConfirmTotalValue
        End Get
        Set
            If (String.Equals(Me._ConfirmTotalValue, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmTotalValue = value
                Me.SendPropertyChanged("ConfirmTotalValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmMemberCoreValue", DbType:="NVarChar(250)")>  _
    Public Property ConfirmMemberCoreValue() As String
        Get
            Return Me._ConfirmMemberCoreValue
        End Get
        Set
            If (String.Equals(Me._ConfirmMemberCoreValue, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmMemberCoreValue = value
                Me.SendPropertyChanged("ConfirmMemberCoreValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaidMemberCoreValue", DbType:="BigInt")>  _
    Public Property PaidMemberCoreValue() As System.Nullable(Of Long)
        Get
            Return Me._PaidMemberCoreValue
        End Get
        Set
            If (Me._PaidMemberCoreValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PaidMemberCoreValue = value
                Me.SendPropertyChanged("PaidMemberCoreValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
    ''' NChar(10) is fixed length, so SQL Server pads shorter strings with spaces. A value read back
    ''' can then differ from the one written under String.Equals, and a later write of the unpadded
    ''' string counts as a change.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPay", DbType:="NVarChar(250)")>  _
    Public Property RefPay() As String
        Get
            Return Me._RefPay
        End Get
        Set
            If (String.Equals(Me._RefPay, value) = false) Then
                Me.SendPropertyChanging
                Me._RefPay = value
                Me.SendPropertyChanged("RefPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivityRequestSanadType", DbType:="SmallInt")>  _
    Public Property MW_MemberCoreActivityRequestSanadType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreActivityRequestSanadType
        End Get
        Set
            If (Me._MW_MemberCoreActivityRequestSanadType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberCoreActivityRequestSanadType = value
                Me.SendPropertyChanged("MW_MemberCoreActivityRequestSanadType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(250)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
    Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberSanadValue
        End Get
        Set
            If (Me._MW_MemberSanadValue.Equals(value) = false) Then
                ' This is the same lock as on the other foreign keys: change the reference through
                ' MW_MemberSanadValue1 once that reference is loaded or assigned.
                If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberSanadValue = value
                Me.SendPropertyChanged("MW_MemberSanadValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PricePerMeter", DbType:="Int")>  _
    Public Property PricePerMeter() As System.Nullable(Of Integer)
        Get
            Return Me._PricePerMeter
        End Get
        Set
            If (Me._PricePerMeter.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PricePerMeter = value
                Me.SendPropertyChanged("PricePerMeter")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a plain nullable decimal column with no association, so nothing here checks that it
    ''' points at an existing row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParnetID", DbType:="Decimal(36,0)")>  _
    Public Property ParnetID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParnetID
        End Get
        Set
            If (Me._ParnetID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParnetID = value
                Me.SendPropertyChanged("ParnetID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey MW_MemberCourse joins to the course's ID, and IsForeignKey marks this row as the
    ''' child side of the link.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityRequestSanad", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            ' The old entity is captured first because the reference is cleared before the old
            ' parent's collection is updated.
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The second test lets the first assignment through even when the value matches. For
            ' example, assigning Nothing to a never-touched reference still runs, marking it
            ' assigned and nulling the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before Remove runs, so if Remove re-enters this
                    ' setter, that call sees no previous value and does not remove again.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestSanads.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityRequestSanads.Add(Me)
                    ' The key field is written directly, bypassing the scalar setter, which would
                    ' now throw because the reference is assigned. For example, a course with ID 3
                    ' sets _MW_MemberCourse to 3 with no separate MW_MemberCourse change event.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Clearing the reference also clears the foreign key, so the row is saved with
                    ' no course.
                    Me._MW_MemberCourse = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberSanadValue_MemberCoreActivityRequestSanad", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
        Get
            Return Me._MW_MemberSanadValue1.Entity
        End Get
        Set
            ' This follows the same sequence as MW_MemberCourse1: remember the old parent, detach
            ' from its collection, attach to the new one, then copy its Short ID into the key.
            Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberSanadValue1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestSanads.Remove(Me)
                End If
                Me._MW_MemberSanadValue1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityRequestSanads.Add(Me)
                    ' The key comes from the new parent's ID, so a parent whose own key is not yet
                    ' set passes that unset value here.
                    Me._MW_MemberSanadValue = value.ID
                Else
                    Me._MW_MemberSanadValue = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberSanadValue1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivityRequestSanad", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            ' This repeats the association pattern for the parent request, and the key copied is a
            ' Decimal.
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestSanads.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityRequestSanads.Add(Me)
                    ' When the request is new and unsaved, its ID is still the value it has before
                    ' insert. The copied key is only as good as that value until the DataContext
                    ' resolves the relationship on submit.
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event. It is Nothing when
        ' no handler is attached, and then nothing is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' A fresh args object carries the property name, so PropertyChanged listeners, unlike
            ' PropertyChanging ones, can tell which member changed.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' These three auto-properties have no ColumnAttribute, so LINQ to SQL neither loads nor saves
    ''' them. Setting them also raises no change events, so a change tracker does not see edits to
    ''' them.
    ''' </summary>
    Public Property Extra_FullName As String
    Public Property Extra_NID As String
    Public Property Extra_ESIValue As String

End Class
