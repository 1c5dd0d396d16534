' Maps the dbo.MW_ProjectLicCalcType table for LINQ to SQL: a SmallInt primary key, a description
' of up to 50 characters and the BI_ProjectLicType rows that point to it. Each setter compares
' first, and only on a real change raises PropertyChanging, stores the value and raises
' PropertyChanged with the property name. Adding a child to the set runs attach_BI_ProjectLicTypes
' and removing one runs detach_BI_ProjectLicTypes, so the child's MW_ProjectLicCalcType1 follows
' membership.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectLicCalcType")>  _
Public Class MW_ProjectLicCalcType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _ID As Short

    Private _Description As String

    Private _BI_ProjectLicTypes As EntitySet(Of BI_ProjectLicType)

    Public Sub New()
        MyBase.New()
        Me._BI_ProjectLicTypes = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes, AddressOf Me.detach_BI_ProjectLicTypes)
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

    ''' <summary>
    ''' This column allows only 50 characters, while the other lookup tables here allow 250; the
    ''' setter itself does not check length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")>  _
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

    ''' <summary>
    ''' ThisKey ID is matched to the child's MW_ProjectLicCalcType column: with ID 2 the set holds
    ''' the BI_ProjectLicType rows whose MW_ProjectLicCalcType is 2.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectLicCalcType_BI_ProjectLicType", Storage:="_BI_ProjectLicTypes", ThisKey:="ID", OtherKey:="MW_ProjectLicCalcType")>  _
    Public Property BI_ProjectLicTypes() As EntitySet(Of BI_ProjectLicType)
        Get
            Return Me._BI_ProjectLicTypes
        End Get
        Set
            Me._BI_ProjectLicTypes.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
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

    Private Sub attach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        ' Raises changing on this parent first, then points the newly added child at this row.
        Me.SendPropertyChanging
        entity.MW_ProjectLicCalcType1 = Me
    End Sub

    Private Sub detach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        ' On removal the child's reference is cleared to Nothing, after the same changing
        ' notification on this parent.
        Me.SendPropertyChanging
        entity.MW_ProjectLicCalcType1 = Nothing
    End Sub
End Class
