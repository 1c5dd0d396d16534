' Maps two LINQ to SQL tables to entity classes that announce every column change, so a
' DataContext can track edits and write them back. Each column setter compares the old and new
' value and, only on a real change, raises PropertyChanging before storing and PropertyChanged
' after. MemberCoreSoldShopping keeps two raw foreign-key columns in step with EntityRef
' navigation properties, and both classes own an EntitySet of child rows. The EntitySet attach and
' detach callbacks point each child's back-reference at or away from the parent, so both sides of
' a relation stay consistent whichever side is edited.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


'MemberCoreSoldShopping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSoldShopping")> _
Public Class MemberCoreSoldShopping
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Members"

    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign-key value for the MemberCoreShopping relation. It is written directly by the
    ''' MemberCoreShopping1 setter so it always matches the entity held in _MemberCoreShopping1
    ''' after that setter runs.
    ''' </summary>
    Private _MemberCoreShopping As System.Nullable(Of Decimal)

    Private _EngReseveDateTime As System.Nullable(Of Date)

    ''' <summary>
    ''' Stored as text (NVarChar(250)), unlike EngReseveDateTime; no parsing or format check happens
    ''' anywhere in this class.
    ''' </summary>
    Private _SellDateTime As String

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _RefNopay As String

    Private _MemberCoreInfo As System.Nullable(Of Decimal)

    Private _RequestToPayBackDateTime As String

    Private _CommentRequestToPayBack As String

    Private _PayBackValue As System.Nullable(Of Integer)

    Private _ConfirmPayBackDateTime As String

    Private _ConfirmPayBackComment As String

    Private _FinalDateTime As String

    Private _FinalComment As String

    Private _FinalValue As System.Nullable(Of Integer)

    ''' <summary>
    ''' Raw foreign-key value for the MemberCoreRent relation, paired with _MemberCoreRent1 in the
    ''' same way _MemberCoreShopping pairs with _MemberCoreShopping1.
    ''' </summary>
    Private _MemberCoreRent As System.Nullable(Of Decimal)

    Private _BuyCount As System.Nullable(Of Integer)


    ''' <summary>
    ''' Child rows whose MemberCoreSoldShopping column refers to this row's ID; see the association
    ''' attribute on MemberCoreShoppingPricings.
    ''' </summary>
    Private _MemberCoreShoppingPricings As EntitySet(Of MemberCoreShoppingPricing)

    ''' <summary>
    ''' EntityRef is a structure; it holds the parent entity once it is loaded or assigned, and its
    ''' HasLoadedOrAssignedValue flag drives the guards in the raw key setters.
    ''' </summary>
    Private _MemberCoreRent1 As EntityRef(Of MemberCoreRent)

    Private _MemberCoreShopping1 As EntityRef(Of MemberCoreShopping)
#End Region

#Region "MyRegion"
    Public Sub New()
        MyBase.New()
        ' The EntitySet is built with callbacks, so every child added to or removed from the
        ' collection has its back-reference updated by attach_ or
        ' detach_MemberCoreShoppingPricings.
        Me._MemberCoreShoppingPricings = New EntitySet(Of MemberCoreShoppingPricing)(AddressOf Me.attach_MemberCoreShoppingPricings, AddressOf Me.detach_MemberCoreShoppingPricings)
        ' Assigning Nothing to the EntityRef structures resets them to their default state, with
        ' no entity loaded or assigned yet.
        Me._MemberCoreRent1 = Nothing
        Me._MemberCoreShopping1 = Nothing
    End Sub


    ''' <summary>
    ''' Identity primary key filled by the database; AutoSync.OnInsert copies the generated value
    ''' back into _ID after the row is inserted, so a new object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(32,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Only a real change raises events, so writing the same value again neither marks the
            ' row as modified nor notifies listeners.
            If (Me._ID <> value) Then

                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreShopping", DbType:="Decimal(32,0)")> _
    Public Property MemberCoreShopping() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreShopping
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable.Equals counts two Nothing values as equal, so assigning Nothing over
            ' Nothing is a no-op.
            If (Me._MemberCoreShopping.Equals(value) = False) Then
                ' Once a parent entity is loaded or assigned through MemberCoreShopping1, changing
                ' the raw key alone would split key and entity apart, so it throws instead.
                ' Example: after MemberCoreShopping1 is set to an entity with ID 5, assigning 7
                ' here throws, while assigning 5 passes the equality check above and does nothing.
                If Me._MemberCoreShopping1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Changing is raised before the field is written so the change tracker can still
                ' see the original value.
                Me.SendPropertyChanging()
                Me._MemberCoreShopping = value
                Me.SendPropertyChanged("MemberCoreShopping")

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngReseveDateTime", DbType:="DateTime")> _
    Public Property EngReseveDateTime() As System.Nullable(Of Date)
        Get
            Return Me._EngReseveDateTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' The only typed date column in this class; the other date-like columns are strings.
            If (Me._EngReseveDateTime.Equals(value) = False) Then

                Me.SendPropertyChanging()
                Me._EngReseveDateTime = value
                Me.SendPropertyChanged("EngReseveDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SellDateTime", DbType:="NVarChar(250)")> _
    Public Property SellDateTime() As String
        Get
            Return Me._SellDateTime
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing versus an empty string, or a change of letter case, both count as a change.
            If (String.Equals(Me._SellDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._SellDateTime = value
                Me.SendPropertyChanged("SellDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain column with no EntityRef behind it, so unlike MemberCoreShopping it has no guard
    ''' against an already loaded parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNopay", DbType:="NVarChar(250)")> _
    Public Property RefNopay() As String
        Get
            Return Me._RefNopay
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefNopay, value) = False) Then
                Me.SendPropertyChanging()

                Me._RefNopay = value
                Me.SendPropertyChanged("RefNopay")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreInfo", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreInfo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreInfo.Equals(value) = False) Then
                Me.SendPropertyChanging()

                Me._MemberCoreInfo = value
                Me.SendPropertyChanged("MemberCoreInfo")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestToPayBackDateTime", DbType:="NVarChar(250)")> _
    Public Property RequestToPayBackDateTime() As String
        Get
            Return Me._RequestToPayBackDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestToPayBackDateTime, value) = False) Then

                Me.SendPropertyChanging()
                Me._RequestToPayBackDateTime = value
                Me.SendPropertyChanged("RequestToPayBackDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No length check happens here; the NVarChar(3500) in DbType only describes the column, so
    ''' overlong text is caught, if at all, by the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommentRequestToPayBack", DbType:="NVarChar(3500)")> _
    Public Property CommentRequestToPayBack() As String
        Get
            Return Me._CommentRequestToPayBack
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CommentRequestToPayBack, value) = False) Then
                Me.SendPropertyChanging()
                Me._CommentRequestToPayBack = value

                Me.SendPropertyChanged("CommentRequestToPayBack")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayBackValue", DbType:="Int")> _
    Public Property PayBackValue() As System.Nullable(Of Integer)
        Get
            Return Me._PayBackValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._PayBackValue.Equals(value) = False) Then
                Me.SendPropertyChanging()

                Me._PayBackValue = value
                Me.SendPropertyChanged("PayBackValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmPayBackDateTime", DbType:="NVarChar(250)")> _
    Public Property ConfirmPayBackDateTime() As String
        Get
            Return Me._ConfirmPayBackDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmPayBackDateTime, value) = False) Then

                Me.SendPropertyChanging()

                Me._ConfirmPayBackDateTime = value
                Me.SendPropertyChanged("ConfirmPayBackDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmPayBackComment", DbType:="NVarChar(3500)")> _
    Public Property ConfirmPayBackComment() As String
        Get
            Return Me._ConfirmPayBackComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmPayBackComment, value) = False) Then

                Me.SendPropertyChanging()
                Me._ConfirmPayBackComment = value
                Me.SendPropertyChanged("ConfirmPayBackComment")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalDateTime", DbType:="NVarChar(250)")> _
    Public Property FinalDateTime() As String
        Get
            Return Me._FinalDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalDateTime, value) = False) Then

                Me.SendPropertyChanging()

                Me._FinalDateTime = value
                Me.SendPropertyChanged("FinalDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalComment", DbType:="NVarChar(3500)")> _
    Public Property FinalComment() As String
        Get
            Return Me._FinalComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalComment, value) = False) Then

                Me.SendPropertyChanging()

                Me._FinalComment = value
                Me.SendPropertyChanged("FinalComment")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalValue", DbType:="Int")> _
    Public Property FinalValue() As System.Nullable(Of Integer)
        Get
            Return Me._FinalValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._FinalValue.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._FinalValue = value
                Me.SendPropertyChanged("FinalValue")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same guard as MemberCoreShopping: once MemberCoreRent1 holds a loaded or assigned entity, a
    ''' differing raw key throws ForeignKeyReferenceAlreadyHasValueException.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreRent", DbType:="Decimal(32,0)")> _
    Public Property MemberCoreRent() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreRent
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreRent.Equals(value) = False) Then
                If Me._MemberCoreRent1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If
                Me.SendPropertyChanging()
                Me._MemberCoreRent = value

                Me.SendPropertyChanged("MemberCoreRent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BuyCount", DbType:="Int")> _
    Public Property BuyCount() As System.Nullable(Of Integer)
        Get
            Return Me._BuyCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BuyCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BuyCount = value
                Me.SendPropertyChanged("BuyCount")
            End If
        End Set
    End Property


    ''' <summary>
    ''' One-to-many side: holds the MemberCoreShoppingPricing rows whose MemberCoreSoldShopping
    ''' column equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSoldShopping_MemberCoreShoppingPricing", Storage:="_MemberCoreShoppingPricings", ThisKey:="ID", OtherKey:="MemberCoreSoldShopping")> _
    Public Property MemberCoreShoppingPricings() As EntitySet(Of MemberCoreShoppingPricing)
        Get
            Return Me._MemberCoreShoppingPricings
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreShoppingPricing))
            ' Assign replaces the contents of the existing set instead of swapping in the passed
            ' set, so the attach and detach callbacks wired in the constructor stay in place.
            Me._MemberCoreShoppingPricings.Assign(value)

        End Set
    End Property

    ''' <summary>
    ''' Foreign-key side of the relation: this row's MemberCoreRent column matches the ID of the
    ''' parent MemberCoreRent row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreRent_MemberCoreSoldShopping", Storage:="_MemberCoreRent1", ThisKey:="MemberCoreRent", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreRent1() As MemberCoreRent
        Get
            Return Me._MemberCoreRent1.Entity
        End Get
        Set(ByVal value As MemberCoreRent)
            Dim previousValue As MemberCoreRent = Me._MemberCoreRent1.Entity
            ' Runs on a different entity, or when nothing was loaded or assigned yet, so even a
            ' first assignment of Nothing is recorded as an assigned value.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse Me._MemberCoreRent1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before leaving the old parent's collection, so if that
                ' removal leads back into this setter with Nothing, previousValue already equals
                ' Nothing, the flag is set and the nested call does nothing.
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCoreRent1.Entity = Nothing
                    previousValue.MemberCoreSoldShoppings.Remove(Me)
                End If
                Me._MemberCoreRent1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    ' Joining the new parent's collection and copying its ID keeps both sides and
                    ' the raw key in step. Example: a parent with ID 12 leaves _MemberCoreRent at
                    ' 12. The field is written directly because the MemberCoreRent setter would
                    ' now throw, the reference holding a value.
                    value.MemberCoreSoldShoppings.Add(Me)
                    Me._MemberCoreRent = value.ID

                Else
                    ' Detaching clears the raw key, so the column is saved as NULL.
                    Me._MemberCoreRent = Nothing

                End If
                ' Only the navigation property is announced; the raw key changed above raises no
                ' separate MemberCoreRent notification.
                Me.SendPropertyChanged("MemberCoreRent1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern as MemberCoreRent1, for the parent MemberCoreShopping row and the raw key
    ''' _MemberCoreShopping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreShopping_MemberCoreSoldShopping", Storage:="_MemberCoreShopping1", ThisKey:="MemberCoreShopping", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreShopping1() As MemberCoreShopping
        Get
            Return Me._MemberCoreShopping1.Entity
        End Get
        Set(ByVal value As MemberCoreShopping)
            Dim previousValue As MemberCoreShopping = Me._MemberCoreShopping1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse Me._MemberCoreShopping1.HasLoadedOrAssignedValue = False) Then

                ' Raised once before the old parent is released and the new one attached, so the
                ' tracker records the state before either side changes.
                Me.SendPropertyChanging()

                If ((previousValue Is Nothing) _
                            = False) Then

                    Me._MemberCoreShopping1.Entity = Nothing
                    previousValue.MemberCoreSoldShoppings.Remove(Me)
                End If
                Me._MemberCoreShopping1.Entity = value
                If ((value Is Nothing) _
                            = False) Then

                    value.MemberCoreSoldShoppings.Add(Me)
                    ' Copies the parent's key into the raw column directly, bypassing the guard in
                    ' the MemberCoreShopping setter.
                    Me._MemberCoreShopping = value.ID
                Else
                    Me._MemberCoreShopping = Nothing
                End If

                Me.SendPropertyChanged("MemberCoreShopping1")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging, INotifyPropertyChanged"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification, so
    ''' listeners learn that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)


    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event;
        ' with no subscriber nothing is raised.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The handler is copied to a local before the test, so a subscriber removed on another
        ' thread between the check and the call cannot leave a null delegate to invoke.
        Dim h As PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (h IsNot Nothing) Then

            h(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

#Region "MyRegion"
    ''' <summary>
    ''' Called by the EntitySet when a pricing row is added; it notifies that this parent is
    ''' changing and points the child's MemberCoreSoldShopping1 at this object.
    ''' </summary>
    Private Sub attach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)

        Me.SendPropertyChanging()
        entity.MemberCoreSoldShopping1 = Me
    End Sub

    ''' <summary>
    ''' Called by the EntitySet when a pricing row is removed; the child's MemberCoreSoldShopping1
    ''' is set to Nothing.
    ''' </summary>
    Private Sub detach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)
        Me.SendPropertyChanging()
        entity.MemberCoreSoldShopping1 = Nothing

    End Sub
#End Region

End Class

'BI_GasModuleTypeForTwoPound

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasModuleTypeForTwoPound")> _
Public Class BI_GasModuleTypeForTwoPound
    Implements INotifyPropertyChanging, INotifyPropertyChanged


#Region "Members"
    ''' <summary>
    ''' Backs a SmallInt identity key, so generated values are limited to the Short range, at most
    ''' 32767.
    ''' </summary>
    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Integer

    Private _CreatedDate As String

    Private _cntp_id As System.Nullable(Of Integer)

    Private _cntp_cod As String

    ''' <summary>
    ''' Compared with =, so NaN over NaN counts as a change each time, since NaN never equals
    ''' itself.
    ''' </summary>
    Private _ModuleCapacity As Double

    ''' <summary>
    ''' Non-nullable Integer column; a new object holds 0 until a value is set.
    ''' </summary>
    Private _Metraj As Integer

    Private _UnitNo As Short

    Private _GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)

#End Region

#Region "Construction"
    Public Sub New()
        MyBase.New()
        ' The callbacks keep each GasRequestTwoPound's back-reference in step as it is added to or
        ' removed from this set.
        Me._GasRequestTwoPounds = New EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)

    End Sub

#End Region

#Region "Columns"


    ''' <summary>
    ''' Database-generated key copied back after insert by AutoSync.OnInsert; a new object reads 0
    ''' until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then

                Me.SendPropertyChanging()

                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property



    ''' <summary>
    ''' The setter itself accepts Nothing; the non-null rule comes only from the mapping and the
    ''' database column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False)> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()

                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()


                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()


                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    ''' <summary>
    ''' NChar(10) is fixed-length, so a shorter string comes back from the database padded with
    ''' trailing spaces and may no longer equal the value that was set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()


                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Non-nullable Integer; a new object holds 0 until a value is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")> _
    Public Property Creator() As Integer
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer)
            If ((Me._Creator = value) _
                        = False) Then
                Me.SendPropertyChanging()


                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Also fixed-length NChar(10), padded like ModifiedDate, and marked non-null in the mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()


                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable column with no association in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cntp_id", DbType:="Int")> _
    Public Property cntp_id() As System.Nullable(Of Integer)
        Get
            Return Me._cntp_id
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._cntp_id.Equals(value) = False) Then
                Me.SendPropertyChanging()


                Me._cntp_id = value
                Me.SendPropertyChanged("cntp_id")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cntp_cod", DbType:="NVarChar(20)")> _
    Public Property cntp_cod() As String
        Get
            Return Me._cntp_cod
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._cntp_cod, value) = False) Then
                Me.SendPropertyChanging()


                Me._cntp_cod = value
                Me.SendPropertyChanged("cntp_cod")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModuleCapacity", DbType:="Float NOT NULL")> _
    Public Property ModuleCapacity() As Double
        Get
            Return Me._ModuleCapacity
        End Get
        Set(ByVal value As Double)
            If ((Me._ModuleCapacity = value) _
                        = False) Then
                Me.SendPropertyChanging()


                Me._ModuleCapacity = value
                Me.SendPropertyChanged("ModuleCapacity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Metraj", DbType:="Int NOT NULL")> _
    Public Property Metraj() As Integer
        Get
            Return Me._Metraj
        End Get
        Set(ByVal value As Integer)
            If ((Me._Metraj = value) _
                        = False) Then
                Me.SendPropertyChanging()


                Me._Metraj = value
                Me.SendPropertyChanged("Metraj")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable Short column compared with =; 0 in a new object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitNo", DbType:="SmallInt NOT NULL")> _
    Public Property UnitNo() As Short
        Get
            Return Me._UnitNo
        End Get
        Set(ByVal value As Short)
            If ((Me._UnitNo = value) _
                        = False) Then
                Me.SendPropertyChanging()


                Me._UnitNo = value
                Me.SendPropertyChanged("UnitNo")
            End If
        End Set
    End Property

#End Region

#Region "LinqToSql"

    ''' <summary>
    ''' One-to-many side: holds the GasRequestTwoPound rows whose BI_GasModuleTypeForTwoPound column
    ''' equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleTypeForTwoPound_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="BI_GasModuleTypeForTwoPound")> _
    Public Property GasRequestTwoPounds() As EntitySet(Of GasRequestTwoPound)
        Get
            Return Me._GasRequestTwoPounds
        End Get
        Set(ByVal value As EntitySet(Of GasRequestTwoPound))
            ' Assign fills the existing set rather than replacing it, keeping the constructor's
            ' attach and detach callbacks attached.
            Me._GasRequestTwoPounds.Assign(value)
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging, INotifyPropertyChanged"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Shared empty-name argument, as in MemberCoreSoldShopping, so a changing notification does
    ''' not say which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)


    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The handler is copied to a local before the null test for the same reason as in
        ' MemberCoreSoldShopping.
        Dim h As PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (h IsNot Nothing) Then
            h(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

#Region "MyRegion"
    ''' <summary>
    ''' Called by the EntitySet on add; points the child's BI_GasModuleTypeForTwoPound1 at this
    ''' object after announcing the change.
    ''' </summary>
    Private Sub attach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.BI_GasModuleTypeForTwoPound1 = Me
    End Sub

    ''' <summary>
    ''' Called by the EntitySet on removal; clears the child's BI_GasModuleTypeForTwoPound1 after
    ''' announcing the change.
    ''' </summary>
    Private Sub detach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
        Me.SendPropertyChanging()
        entity.BI_GasModuleTypeForTwoPound1 = Nothing
    End Sub
#End Region
End Class
