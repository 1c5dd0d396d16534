Imports System.Data.Linq

''' <summary>
''' Maps dbo.Sama_Excute and has the same columns as Sama_CompanyMember. With no primary key column,
''' the class is read-only to LINQ to SQL.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Sama_Excute")> _
Public Class Sama_Excute

#Region " Primitive Properties "


    ''' <summary>
    ''' Every column is a nullable NVarChar(255). An edit to one of the two classes is not carried
    ''' over to the other.
    ''' </summary>
    Private _strControlOfficeCode As String
    ''' <summary>
    ''' With Storage set, LINQ to SQL fills this field directly when it reads rows and skips the
    ''' property setter. With no Name given, the column name is taken from the property name, so
    ''' renaming the property changes the mapping.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControlOfficeCode", DbType:="NVarChar(255)")> _
    Public Property strControlOfficeCode() As String
        Get
            ' A NULL in the column comes back as Nothing, so callers must check for it before
            ' using string members.
            Return Me._strControlOfficeCode
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing. No change events are raised, so the assignment
            ' is silent.
            If (String.Equals(_strControlOfficeCode, value) = False) Then
                ' String.Equals compares ordinally and is case-sensitive. For example, "abc"
                ' replacing "ABC" is stored, and "" replacing Nothing is also stored, because
                ' String.Equals(Nothing, "") is False.
                Me._strControlOfficeCode = value
            End If
        End Set
    End Property


    Private _strControlOfficeName As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControlOfficeName", DbType:="NVarChar(255)")> _
    Public Property strControlOfficeName() As String
        Get
            Return Me._strControlOfficeName
        End Get
        Set(ByVal value As String)
            ' The guard only skips an assignment when the value is already equal, so assigning the
            ' current value again leaves the field untouched.
            If (String.Equals(_strControlOfficeName, value) = False) Then
                Me._strControlOfficeName = value
            End If
        End Set
    End Property

    Private _type As String
    ''' <summary>
    ''' The column name comes from the lowercase property name "type".
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_type", DbType:="NVarChar(255)")> _
    Public Property type() As String
        Get
            Return Me._type
        End Get
        Set(ByVal value As String)
            ' The same ordinal test applies here, so values differing only by trailing spaces,
            ' such as "A" and "A ", count as different and are stored.
            If (String.Equals(_type, value) = False) Then
                Me._type = value
            End If
        End Set
    End Property

    Private _strControllerCode As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControllerCode", DbType:="NVarChar(255)")> _
    Public Property strControllerCode() As String
        Get
            Return Me._strControllerCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(_strControllerCode, value) = False) Then
                Me._strControllerCode = value
            End If
        End Set
    End Property

    Private _strJobAgreement As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strJobAgreement", DbType:="NVarChar(255)")> _
    Public Property strJobAgreement() As String
        Get
            Return Me._strJobAgreement
        End Get
        Set(ByVal value As String)
            If (String.Equals(_strJobAgreement, value) = False) Then
                Me._strJobAgreement = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The national number is stored as text, so leading zeros survive.
    ''' </summary>
    Private _strNationalNo As String
    ''' <summary>
    ''' The exact text comparison treats "0012" and "12" as different numbers, so any normalising
    ''' has to happen before assignment.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strNationalNo", DbType:="NVarChar(255)")> _
    Public Property strNationalNo() As String
        Get
            Return Me._strNationalNo
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing over a stored number clears it, since the guard passes whenever
            ' the old value is non-null.
            If (String.Equals(_strNationalNo, value) = False) Then
                Me._strNationalNo = value
            End If
        End Set
    End Property

    Private _strControllerName As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControllerName", DbType:="NVarChar(255)")> _
    Public Property strControllerName() As String
        Get
            Return Me._strControllerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(_strControllerName, value) = False) Then
                Me._strControllerName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The spelling "Familly" is part of the mapped column name, because no Name overrides it, so
    ''' correcting the spelling breaks the mapping.
    ''' </summary>
    Private _strControllerFamilly As String
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_strControllerFamilly", DbType:="NVarChar(255)")> _
    Public Property strControllerFamilly() As String
        Get
            Return Me._strControllerFamilly
        End Get
        Set(ByVal value As String)
            ' The value is assigned unchanged, so padding or case differences from the source data
            ' are kept as they are.
            If (String.Equals(_strControllerFamilly, value) = False) Then
                Me._strControllerFamilly = value
            End If
        End Set
    End Property

#End Region


End Class
