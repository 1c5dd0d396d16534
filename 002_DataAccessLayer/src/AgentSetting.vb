' Maps one row of the dbo.AgentSetting table to an object that LINQ to SQL can read, track and
' write back. Each column is a private field exposed through a property whose Column attribute
' names that field as storage and gives the SQL type. Every setter compares the incoming value
' with the stored one. Only when they differ does it raise PropertyChanging, write the field, and
' then raise PropertyChanged with the property name, which is how change tracking learns that the
' row was modified. Two columns, MW_IsCheckTask and MW_RuleTypeCalc, are foreign keys, and each is
' mirrored by an EntityRef field and an association property. The raw key setter refuses a change
' once the reference holds a value, while the association setter rewrites the key itself and keeps
' the parent's AgentSettings collection in step.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.AgentSetting")> _
Public Partial Class AgentSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object is passed on every PropertyChanging raise, so setting a property
    ''' allocates nothing for that event. Its empty property name signals only that something on
    ''' this object is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backs the primary key column. Because the column is NOT NULL it is a plain Integer, so a
    ''' newly constructed object starts with ID 0.
    ''' </summary>
    Private _ID As Integer

    Private _Description As String

    ''' <summary>
    ''' Nullable fields hold SQL NULL as Nothing. Their setters compare with Nullable.Equals, so
    ''' Nothing against Nothing counts as equal and raises no events, while Nothing against 0 counts
    ''' as a change.
    ''' </summary>
    Private _Agent As System.Nullable(Of Long)

    Private _Mobile As String

    Private _Address As String

    Private _ManagmentName As String

    Private _PersonelTaskCount As System.Nullable(Of Decimal)

    Private _MaxDigitMemberShipESNo As System.Nullable(Of Integer)

    Private _PercentPersonel As System.Nullable(Of Integer)

    Private _PercentCompany As System.Nullable(Of Integer)

    ''' <summary>
    ''' Raw foreign key value for the MW_IsCheckTask association. The association setter writes this
    ''' field directly so that it always matches the ID of the entity held in _MW_IsCheckTask1.
    ''' </summary>
    Private _MW_IsCheckTask As System.Nullable(Of Short)

    Private _strKeyword As String

    Private _PersonelTaskCountSecond As System.Nullable(Of Decimal)

    Private _MarchantID As String

    Private _PassPay As String

    Private _RegisterCosr As System.Nullable(Of Integer)

    Private _CheckDegreeDate As String

    Private _AccountNumber As String

    Private _CoutOfDyValid As System.Nullable(Of Integer)

    Private _StartDesignDate As String

    Private _HasoldNID As System.Nullable(Of Boolean)

    Private _ShowFileInPlan As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Raw foreign key value for the MW_RuleTypeCalc association, kept equal to the ID of the
    ''' entity in _MW_RuleTypeCalc1 by that association's setter.
    ''' </summary>
    Private _MW_RuleTypeCalc As System.Nullable(Of Integer)

    Private _Test As System.Nullable(Of Integer)

    Private _LastScoreUpdate As String

    Private _PreCost27 As System.Nullable(Of Integer)

    Private _CompareByBI_GroupProjectType_ForValueChangeGroup As System.Nullable(Of Short)

    Private _UpdateVwGasMemberPayment As String

    Private _ModirKol As String

    Private _OprationLetterSprate As System.Nullable(Of Boolean)

    Private _MemberCoreActivityAgentWithOutAgent As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Holds the related MW_IsCheckTask once it is loaded or assigned. Its HasLoadedOrAssignedValue
    ''' flag decides whether the raw key property may still be set directly.
    ''' </summary>
    Private _MW_IsCheckTask1 As System.Data.Linq.EntityRef(Of MW_IsCheckTask)

    Private _MW_RuleTypeCalc1 As System.Data.Linq.EntityRef(Of MW_RuleTypeCalc)

    ''' <summary>
    ''' Starts both references with nothing loaded or assigned. Until an association property is
    ''' read or set, the raw key setters therefore accept new values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_IsCheckTask1 = New System.Data.Linq.EntityRef(Of MW_IsCheckTask)
        Me._MW_RuleTypeCalc1 = New System.Data.Linq.EntityRef(Of MW_RuleTypeCalc)
    End Sub

    <Column(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            ' The check is simply "old differs from new". For example, setting ID from 5 to 5
            ' raises nothing, while 5 to 6 raises Changing, stores 6, then raises Changed("ID").
            If ((Me._ID = value) _
                        = False) Then
                ' Changing must fire while the field still holds the old value, so a listener can
                ' capture the original before it is overwritten. Changed fires only after the
                ' write.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(3500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally and case-sensitively. So "abc" to "ABC" counts as a change and
            ' raises both events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_Agent", DbType:="BigInt")> _
    Public Property Agent() As System.Nullable(Of Long)
        Get
            Return Me._Agent
        End Get
        Set(value As System.Nullable(Of Long))
            ' Nullable(Of Long).Equals is called on the field itself, which works even when the
            ' field holds Nothing, because a Nullable is a structure and never a null reference.
            If (Me._Agent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Agent = value
                Me.SendPropertyChanged("Agent")
            End If
        End Set
    End Property

    <Column(Storage:="_Mobile", DbType:="NVarChar(50)")> _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set(value As String)
            If (String.Equals(Me._Mobile, value) = False) Then
                Me.SendPropertyChanging()
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property

    <Column(Storage:="_Address", DbType:="NVarChar(500)")> _
    Public Property Address() As String
        Get
            Return Me._Address
        End Get
        Set(value As String)
            If (String.Equals(Me._Address, value) = False) Then
                Me.SendPropertyChanging()
                Me._Address = value
                Me.SendPropertyChanged("Address")
            End If
        End Set
    End Property

    <Column(Storage:="_ManagmentName", DbType:="NVarChar(250)")> _
    Public Property ManagmentName() As String
        Get
            Return Me._ManagmentName
        End Get
        Set(value As String)
            If (String.Equals(Me._ManagmentName, value) = False) Then
                Me.SendPropertyChanging()
                Me._ManagmentName = value
                Me.SendPropertyChanged("ManagmentName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal equality ignores scale, so assigning 1.50 over a stored 1.5 is no change and raises
    ''' nothing. The column keeps two decimal places.
    ''' </summary>
    <Column(Storage:="_PersonelTaskCount", DbType:="Decimal(18,2)")> _
    Public Property PersonelTaskCount() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelTaskCount
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._PersonelTaskCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PersonelTaskCount = value
                Me.SendPropertyChanged("PersonelTaskCount")
            End If
        End Set
    End Property

    <Column(Storage:="_MaxDigitMemberShipESNo", DbType:="Int")> _
    Public Property MaxDigitMemberShipESNo() As System.Nullable(Of Integer)
        Get
            Return Me._MaxDigitMemberShipESNo
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._MaxDigitMemberShipESNo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MaxDigitMemberShipESNo = value
                Me.SendPropertyChanged("MaxDigitMemberShipESNo")
            End If
        End Set
    End Property

    <Column(Storage:="_PercentPersonel", DbType:="Int")> _
    Public Property PercentPersonel() As System.Nullable(Of Integer)
        Get
            Return Me._PercentPersonel
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PercentPersonel.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentPersonel = value
                Me.SendPropertyChanged("PercentPersonel")
            End If
        End Set
    End Property

    <Column(Storage:="_PercentCompany", DbType:="Int")> _
    Public Property PercentCompany() As System.Nullable(Of Integer)
        Get
            Return Me._PercentCompany
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PercentCompany.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentCompany = value
                Me.SendPropertyChanged("PercentCompany")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_IsCheckTask", DbType:="SmallInt")> _
    Public Property MW_IsCheckTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_IsCheckTask
        End Get
        Set(value As System.Nullable(Of Short))
            ' A raw key change is allowed only while the association has nothing loaded or
            ' assigned. Otherwise the key and the referenced entity would disagree, so the setter
            ' throws. In that case, change the relation through MW_IsCheckTask1 instead. Because
            ' the test sits inside the inequality check, re-setting the same value never throws.
            If (Me._MW_IsCheckTask.Equals(value) = False) Then
                If Me._MW_IsCheckTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_IsCheckTask = value
                Me.SendPropertyChanged("MW_IsCheckTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A VarChar(50) column, so it is stored as non-Unicode text, unlike the NVarChar columns
    ''' around it. The comparison still uses the same ordinal String.Equals rule.
    ''' </summary>
    <Column(Storage:="_strKeyword", DbType:="VarChar(50)")> _
    Public Property strKeyword() As String
        Get
            Return Me._strKeyword
        End Get
        Set(value As String)
            If (String.Equals(Me._strKeyword, value) = False) Then
                Me.SendPropertyChanging()
                Me._strKeyword = value
                Me.SendPropertyChanged("strKeyword")
            End If
        End Set
    End Property

    <Column(Storage:="_PersonelTaskCountSecond", DbType:="Decimal(18,2)")> _
    Public Property PersonelTaskCountSecond() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelTaskCountSecond
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._PersonelTaskCountSecond.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PersonelTaskCountSecond = value
                Me.SendPropertyChanged("PersonelTaskCountSecond")
            End If
        End Set
    End Property

    <Column(Storage:="_MarchantID", DbType:="NVarChar(250)")> _
    Public Property MarchantID() As String
        Get
            Return Me._MarchantID
        End Get
        Set(value As String)
            If (String.Equals(Me._MarchantID, value) = False) Then
                Me.SendPropertyChanging()
                Me._MarchantID = value
                Me.SendPropertyChanged("MarchantID")
            End If
        End Set
    End Property

    <Column(Storage:="_PassPay", DbType:="NVarChar(250)")> _
    Public Property PassPay() As String
        Get
            Return Me._PassPay
        End Get
        Set(value As String)
            If (String.Equals(Me._PassPay, value) = False) Then
                Me.SendPropertyChanging()
                Me._PassPay = value
                Me.SendPropertyChanged("PassPay")
            End If
        End Set
    End Property

    <Column(Storage:="_RegisterCosr", DbType:="Int")> _
    Public Property RegisterCosr() As System.Nullable(Of Integer)
        Get
            Return Me._RegisterCosr
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._RegisterCosr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RegisterCosr = value
                Me.SendPropertyChanged("RegisterCosr")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as text in NVarChar(20), not as a date type. The setter compares
    ''' strings, so two different spellings of the same day count as different values and raise
    ''' change events.
    ''' </summary>
    <Column(Storage:="_CheckDegreeDate", DbType:="NVarChar(20)")> _
    Public Property CheckDegreeDate() As String
        Get
            Return Me._CheckDegreeDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CheckDegreeDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CheckDegreeDate = value
                Me.SendPropertyChanged("CheckDegreeDate")
            End If
        End Set
    End Property

    <Column(Storage:="_AccountNumber", DbType:="NVarChar(250)")> _
    Public Property AccountNumber() As String
        Get
            Return Me._AccountNumber
        End Get
        Set(value As String)
            If (String.Equals(Me._AccountNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._AccountNumber = value
                Me.SendPropertyChanged("AccountNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_CoutOfDyValid", DbType:="Int")> _
    Public Property CoutOfDyValid() As System.Nullable(Of Integer)
        Get
            Return Me._CoutOfDyValid
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._CoutOfDyValid.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CoutOfDyValid = value
                Me.SendPropertyChanged("CoutOfDyValid")
            End If
        End Set
    End Property

    <Column(Storage:="_StartDesignDate", DbType:="NVarChar(250)")> _
    Public Property StartDesignDate() As String
        Get
            Return Me._StartDesignDate
        End Get
        Set(value As String)
            If (String.Equals(Me._StartDesignDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._StartDesignDate = value
                Me.SendPropertyChanged("StartDesignDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit columns map to Nullable(Of Boolean), giving three states: True, False and Nothing for
    ''' SQL NULL. Changing from Nothing to False counts as a change.
    ''' </summary>
    <Column(Storage:="_HasoldNID", DbType:="Bit")> _
    Public Property HasoldNID() As System.Nullable(Of Boolean)
        Get
            Return Me._HasoldNID
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._HasoldNID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._HasoldNID = value
                Me.SendPropertyChanged("HasoldNID")
            End If
        End Set
    End Property

    <Column(Storage:="_ShowFileInPlan", DbType:="Bit")> _
    Public Property ShowFileInPlan() As System.Nullable(Of Boolean)
        Get
            Return Me._ShowFileInPlan
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._ShowFileInPlan.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ShowFileInPlan = value
                Me.SendPropertyChanged("ShowFileInPlan")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_RuleTypeCalc", DbType:="Int")> _
    Public Property MW_RuleTypeCalc() As System.Nullable(Of Integer)
        Get
            Return Me._MW_RuleTypeCalc
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._MW_RuleTypeCalc.Equals(value) = False) Then
                ' Same guard as for MW_IsCheckTask: once _MW_RuleTypeCalc1 holds a loaded or
                ' assigned entity, a differing raw key value throws
                ' ForeignKeyReferenceAlreadyHasValueException instead of being stored.
                If Me._MW_RuleTypeCalc1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_RuleTypeCalc = value
                Me.SendPropertyChanged("MW_RuleTypeCalc")
            End If
        End Set
    End Property

    <Column(Storage:="_Test", DbType:="Int")> _
    Public Property Test() As System.Nullable(Of Integer)
        Get
            Return Me._Test
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._Test.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Test = value
                Me.SendPropertyChanged("Test")
            End If
        End Set
    End Property

    <Column(Storage:="_LastScoreUpdate", DbType:="NVarChar(250)")> _
    Public Property LastScoreUpdate() As String
        Get
            Return Me._LastScoreUpdate
        End Get
        Set(value As String)
            If (String.Equals(Me._LastScoreUpdate, value) = False) Then
                Me.SendPropertyChanging()
                Me._LastScoreUpdate = value
                Me.SendPropertyChanged("LastScoreUpdate")
            End If
        End Set
    End Property

    <Column(Storage:="_PreCost27", DbType:="Int")> _
    Public Property PreCost27() As System.Nullable(Of Integer)
        Get
            Return Me._PreCost27
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._PreCost27.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PreCost27 = value
                Me.SendPropertyChanged("PreCost27")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so values outside -32768 to 32767 cannot be held here.
    ''' </summary>
    <Column(Storage:="_CompareByBI_GroupProjectType_ForValueChangeGroup", DbType:="SmallInt")> _
    Public Property CompareByBI_GroupProjectType_ForValueChangeGroup() As System.Nullable(Of Short)
        Get
            Return Me._CompareByBI_GroupProjectType_ForValueChangeGroup
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._CompareByBI_GroupProjectType_ForValueChangeGroup.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CompareByBI_GroupProjectType_ForValueChangeGroup = value
                Me.SendPropertyChanged("CompareByBI_GroupProjectType_ForValueChangeGroup")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads stored values with spaces to ten characters.
    ''' Assigning "abc" over a loaded "abc" followed by seven spaces therefore counts as a change.
    ''' </summary>
    <Column(Storage:="_UpdateVwGasMemberPayment", DbType:="NChar(10)")> _
    Public Property UpdateVwGasMemberPayment() As String
        Get
            Return Me._UpdateVwGasMemberPayment
        End Get
        Set(value As String)
            If (String.Equals(Me._UpdateVwGasMemberPayment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UpdateVwGasMemberPayment = value
                Me.SendPropertyChanged("UpdateVwGasMemberPayment")
            End If
        End Set
    End Property

    <Column(Storage:="_ModirKol", DbType:="NVarChar(2500)")> _
    Public Property ModirKol() As String
        Get
            Return Me._ModirKol
        End Get
        Set(value As String)
            If (String.Equals(Me._ModirKol, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModirKol = value
                Me.SendPropertyChanged("ModirKol")
            End If
        End Set
    End Property

    <Column(Storage:="_OprationLetterSprate", DbType:="Bit")> _
    Public Property OprationLetterSprate() As System.Nullable(Of Boolean)
        Get
            Return Me._OprationLetterSprate
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._OprationLetterSprate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._OprationLetterSprate = value
                Me.SendPropertyChanged("OprationLetterSprate")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreActivityAgentWithOutAgent", DbType:="Bit")> _
    Public Property MemberCoreActivityAgentWithOutAgent() As System.Nullable(Of Boolean)
        Get
            Return Me._MemberCoreActivityAgentWithOutAgent
        End Get
        Set(value As System.Nullable(Of Boolean))
            If (Me._MemberCoreActivityAgentWithOutAgent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreActivityAgentWithOutAgent = value
                Me.SendPropertyChanged("MemberCoreActivityAgentWithOutAgent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This side holds the foreign key (IsForeignKey). Its MW_IsCheckTask column is matched to ID
    ''' on the related MW_IsCheckTask, which lists its children in AgentSettings.
    ''' </summary>
    <Association(Name:="MW_IsCheckTask_AgentSetting", Storage:="_MW_IsCheckTask1", ThisKey:="MW_IsCheckTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_IsCheckTask1() As MW_IsCheckTask
        Get
            Return Me._MW_IsCheckTask1.Entity
        End Get
        Set(value As MW_IsCheckTask)
            ' Reading Entity can first load the related object when this instance is attached, so
            ' previousValue reflects the stored key. The block runs when the new entity differs,
            ' or when nothing has been loaded or assigned yet. As a result, a first assignment of
            ' Nothing still marks the reference as assigned and clears the key.
            Dim previousValue As MW_IsCheckTask = Me._MW_IsCheckTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_IsCheckTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaches from the old parent before attaching to the new one. This keeps this
                ' object out of two AgentSettings collections at the same time.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_IsCheckTask1.Entity = Nothing
                    previousValue.AgentSettings.Remove(Me)
                End If
                ' Attaches the new parent and copies its ID into the raw key field directly. This
                ' bypasses the MW_IsCheckTask setter and its guard. For example, assigning a
                ' parent whose ID is 3 leaves _MW_IsCheckTask at 3.
                Me._MW_IsCheckTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.AgentSettings.Add(Me)
                    Me._MW_IsCheckTask = value.ID
                Else
                    ' With no parent, the key becomes Nothing, which is written as SQL NULL.
                    Me._MW_IsCheckTask = CType(Nothing, System.Nullable(Of Short))
                End If
                ' The Changed event names the association property, not the key column, even
                ' though both were updated.
                Me.SendPropertyChanged("MW_IsCheckTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mirrors MW_IsCheckTask1 for the MW_RuleTypeCalc column. Here the key is an Integer, matched
    ''' against ID on MW_RuleTypeCalc.
    ''' </summary>
    <Association(Name:="MW_RuleTypeCalc_AgentSetting", Storage:="_MW_RuleTypeCalc1", ThisKey:="MW_RuleTypeCalc", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_RuleTypeCalc1() As MW_RuleTypeCalc
        Get
            Return Me._MW_RuleTypeCalc1.Entity
        End Get
        Set(value As MW_RuleTypeCalc)
            ' Same entry rule: the block runs on a different entity, or on the first assignment
            ' while nothing is loaded or assigned, possibly after loading the current parent
            ' through Entity.
            Dim previousValue As MW_RuleTypeCalc = Me._MW_RuleTypeCalc1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_RuleTypeCalc1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Removes this object from the old parent's AgentSettings and empties the
                ' reference before the new parent is attached.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_RuleTypeCalc1.Entity = Nothing
                    previousValue.AgentSettings.Remove(Me)
                End If
                ' Stores the new parent, adds this object to its AgentSettings, and sets the raw
                ' key to its ID. Assigning Nothing sets the key to Nothing instead.
                Me._MW_RuleTypeCalc1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.AgentSettings.Add(Me)
                    Me._MW_RuleTypeCalc = value.ID
                Else
                    Me._MW_RuleTypeCalc = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("MW_RuleTypeCalc1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised by SendPropertyChanging before any tracked field is overwritten.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised by SendPropertyChanged after a field is overwritten, carrying the changed property's
    ''' name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate Visual Basic creates for the event. Testing it
    ''' first skips the raise when no handler is attached. Derived classes may override this method.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new argument object carries each property name. The raise is skipped when
    ''' PropertyChangedEvent has no handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
