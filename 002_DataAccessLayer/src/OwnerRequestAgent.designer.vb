Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerRequestAgent")>  _
Partial Public Class OwnerRequestAgent
    Inherits Object
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
    
    Private _FirstName As String
    
    Private _LastName As String
    
    Private _Mobile As String
    
    Private _PhoneNumber As String
    
    Private _NationalCode As String
    
    Private _AddressComplainant As String
    
    Private _RequestDate As String
    
    Private _RequestTime As String
    
    Private _TotalMetraj As System.Nullable(Of Integer)
    
    Private _FloorCount As System.Nullable(Of Integer)
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _BI_OwnerRequestAgentType As System.Nullable(Of Integer)
    
    Private _MW_ComplainantStatuse As System.Nullable(Of Short)
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _UserComment As String
    
    Private _AdminUserComment As String
    
    Private _FileUrl As String
    
    Private _SendDateTimeOrgan As String
    
    Private _FinalFileUrl As String
    
    Private _LetterNo As String
    
    Private _OwnerRequestAgentMemberCores As EntitySet(Of OwnerRequestAgentMemberCore)
    
    Private _OwnerComplainants As EntitySet(Of OwnerComplainant)
    
    Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
    
    Private _OwnerRegisterInfo1 As EntityRef(Of OwnerRegisterInfo)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Public Sub New()
        MyBase.New
        Me._OwnerRequestAgentMemberCores = New EntitySet(Of OwnerRequestAgentMemberCore)(AddressOf Me.attach_OwnerRequestAgentMemberCores, AddressOf Me.detach_OwnerRequestAgentMemberCores)
        Me._OwnerComplainants = New EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
        Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
        Me._OwnerRegisterInfo1 = New EntityRef(Of OwnerRegisterInfo)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
    Public Property OwnerRegisterInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRegisterInfo
        End Get
        Set
            If (Me._OwnerRegisterInfo.Equals(value) = false) Then
                If Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerRegisterInfo = value
                Me.SendPropertyChanged("OwnerRegisterInfo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(250)")>  _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set
            If (String.Equals(Me._FirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._FirstName = value
                Me.SendPropertyChanged("FirstName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(250)")>  _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set
            If (String.Equals(Me._LastName, value) = false) Then
                Me.SendPropertyChanging
                Me._LastName = value
                Me.SendPropertyChanged("LastName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(250)")>  _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set
            If (String.Equals(Me._Mobile, value) = false) Then
                Me.SendPropertyChanging
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhoneNumber", DbType:="NVarChar(250)")>  _
    Public Property PhoneNumber() As String
        Get
            Return Me._PhoneNumber
        End Get
        Set
            If (String.Equals(Me._PhoneNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._PhoneNumber = value
                Me.SendPropertyChanged("PhoneNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(250)")>  _
    Public Property NationalCode() As String
        Get
            Return Me._NationalCode
        End Get
        Set
            If (String.Equals(Me._NationalCode, value) = false) Then
                Me.SendPropertyChanging
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AddressComplainant", DbType:="NVarChar(2500)")>  _
    Public Property AddressComplainant() As String
        Get
            Return Me._AddressComplainant
        End Get
        Set
            If (String.Equals(Me._AddressComplainant, value) = false) Then
                Me.SendPropertyChanging
                Me._AddressComplainant = value
                Me.SendPropertyChanged("AddressComplainant")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDate", DbType:="NChar(10)")>  _
    Public Property RequestDate() As String
        Get
            Return Me._RequestDate
        End Get
        Set
            If (String.Equals(Me._RequestDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestDate = value
                Me.SendPropertyChanged("RequestDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestTime", DbType:="NChar(5)")>  _
    Public Property RequestTime() As String
        Get
            Return Me._RequestTime
        End Get
        Set
            If (String.Equals(Me._RequestTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestTime = value
                Me.SendPropertyChanged("RequestTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalMetraj", DbType:="Int")>  _
    Public Property TotalMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMetraj
        End Get
        Set
            If (Me._TotalMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalMetraj = value
                Me.SendPropertyChanged("TotalMetraj")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FloorCount", DbType:="Int")>  _
    Public Property FloorCount() As System.Nullable(Of Integer)
        Get
            Return Me._FloorCount
        End Get
        Set
            If (Me._FloorCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorCount = value
                Me.SendPropertyChanged("FloorCount")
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
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_OwnerRequestAgentType", DbType:="Int")>  _
    Public Property BI_OwnerRequestAgentType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_OwnerRequestAgentType
        End Get
        Set
            If (Me._BI_OwnerRequestAgentType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_OwnerRequestAgentType = value
                Me.SendPropertyChanged("BI_OwnerRequestAgentType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ComplainantStatuse", DbType:="SmallInt")>  _
    Public Property MW_ComplainantStatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_ComplainantStatuse
        End Get
        Set
            If (Me._MW_ComplainantStatuse.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_ComplainantStatuse = value
                Me.SendPropertyChanged("MW_ComplainantStatuse")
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
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminUserComment", DbType:="NVarChar(2500)")>  _
    Public Property AdminUserComment() As String
        Get
            Return Me._AdminUserComment
        End Get
        Set
            If (String.Equals(Me._AdminUserComment, value) = false) Then
                Me.SendPropertyChanging
                Me._AdminUserComment = value
                Me.SendPropertyChanged("AdminUserComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendDateTimeOrgan", DbType:="NVarChar(250)")>  _
    Public Property SendDateTimeOrgan() As String
        Get
            Return Me._SendDateTimeOrgan
        End Get
        Set
            If (String.Equals(Me._SendDateTimeOrgan, value) = false) Then
                Me.SendPropertyChanging
                Me._SendDateTimeOrgan = value
                Me.SendPropertyChanged("SendDateTimeOrgan")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalFileUrl", DbType:="NVarChar(250)")>  _
    Public Property FinalFileUrl() As String
        Get
            Return Me._FinalFileUrl
        End Get
        Set
            If (String.Equals(Me._FinalFileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FinalFileUrl = value
                Me.SendPropertyChanged("FinalFileUrl")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set
            If (String.Equals(Me._LetterNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRequestAgent_OwnerRequestAgentMemberCore", Storage:="_OwnerRequestAgentMemberCores", ThisKey:="ID", OtherKey:="OwnerRequestAgent")>  _
    Public Property OwnerRequestAgentMemberCores() As EntitySet(Of OwnerRequestAgentMemberCore)
        Get
            Return Me._OwnerRequestAgentMemberCores
        End Get
        Set
            Me._OwnerRequestAgentMemberCores.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRequestAgent_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="OwnerRequestAgent")>  _
    Public Property OwnerComplainants() As EntitySet(Of OwnerComplainant)
        Get
            Return Me._OwnerComplainants
        End Get
        Set
            Me._OwnerComplainants.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRequestAgent_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="OwnerRequestAgent")>  _
    Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
        Get
            Return Me._MemberCoreActivitySanads
        End Get
        Set
            Me._MemberCoreActivitySanads.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRegisterInfo_OwnerRequestAgent", Storage:="_OwnerRegisterInfo1", ThisKey:="OwnerRegisterInfo", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerRegisterInfo1() As OwnerRegisterInfo
        Get
            Return Me._OwnerRegisterInfo1.Entity
        End Get
        Set
            Dim previousValue As OwnerRegisterInfo = Me._OwnerRegisterInfo1.Entity
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._OwnerRegisterInfo1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._OwnerRegisterInfo1.Entity = Nothing
                    previousValue.OwnerRequestAgents.Remove(Me)
                End If
                Me._OwnerRegisterInfo1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.OwnerRequestAgents.Add(Me)
                    Me._OwnerRegisterInfo = value.ID
                Else
                    Me._OwnerRegisterInfo = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("OwnerRegisterInfo1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_OwnerRequestAgent", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OwnerRequestAgents.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.OwnerRequestAgents.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_OwnerRequestAgentMemberCores(ByVal entity As OwnerRequestAgentMemberCore)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Me
    End Sub
    
    Private Sub detach_OwnerRequestAgentMemberCores(ByVal entity As OwnerRequestAgentMemberCore)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Nothing
    End Sub
    
    Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Me
    End Sub
    
    Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
        Me.SendPropertyChanging
        entity.OwnerRequestAgent1 = Nothing
    End Sub
End Class
