' Maps rows of dbo.CacheMemberCore for LINQ to SQL as plain objects without change notification.
' The class implements neither INotifyPropertyChanging nor INotifyPropertyChanged, and no column
' is marked as primary key. LINQ to SQL therefore refuses inserts, updates and deletes through a
' DataContext for this type, and the rows serve for reading only. Each property simply stores its
' value when it differs from the current one.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.CacheMemberCore")> _
Public Class CacheMemberCore
	
		
		''' <summary>
		''' Fields are declared in a different order from their properties; the Column attributes
		''' bind each property to its field by Storage name, so the order has no effect.
		''' </summary>
		Private _MemberCore As System.Nullable(Of Decimal)
		
		Private _Coff1 As System.Nullable(Of Integer)
		
		Private _BI_City As System.Nullable(Of Integer)
		
		Private _MemberShipESNo As String
		
		Private _FullName As String
		
		Private _Coff3 As System.Nullable(Of Integer)
		
		Private _Coff4 As System.Nullable(Of Integer)
		
		Private _Coff5 As System.Nullable(Of Integer)
		
		Private _Coff6 As System.Nullable(Of Integer)
		
		Private _IssuingDate As String
		
		Private _MW_MemberCoreType As System.Nullable(Of Short)
		
		Private _Coff As System.Nullable(Of Decimal)
		
		Private _Comment As String
		
		
		
		''' <summary>
		''' With no change events, this equality check only avoids a redundant write; nothing
		''' outside learns of the change.
		''' </summary>
		<Column(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
		Public Property Comment() As String
			Get
				Return Me._Comment
			End Get
			Set
				If (String.Equals(Me._Comment, value) = false) Then
					Me._Comment = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff", DbType:="Decimal(18,0)")>  _
		Public Property Coff() As System.Nullable(Of Decimal)
			Get
				Return Me._Coff
			End Get
			Set
				' Nullable.Equals treats two Nothing values as equal and Nothing as unequal to any
				' number, so changing from Nothing to 0 still writes.
				If (Me._Coff.Equals(value) = false) Then
					Me._Coff = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
		Public Property MW_MemberCoreType() As System.Nullable(Of Short)
			Get
				Return Me._MW_MemberCoreType
			End Get
			Set
				If (Me._MW_MemberCoreType.Equals(value) = false) Then
					Me._MW_MemberCoreType = value
				End If
			End Set
		End Property
		
		
		''' <summary>
		''' CanBeNull:=false marks the column as non-null in the mapping. NChar(10) means SQL Server
		''' pads stored values with spaces up to 10 characters.
		''' </summary>
		<Column(Storage:="_IssuingDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
		Public Property IssuingDate() As String
			Get
				Return Me._IssuingDate
			End Get
			Set
				If (String.Equals(Me._IssuingDate, value) = false) Then
					Me._IssuingDate = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff6", DbType:="Int")>  _
		Public Property Coff6() As System.Nullable(Of Integer)
			Get
				Return Me._Coff6
			End Get
			Set
				If (Me._Coff6.Equals(value) = false) Then
					Me._Coff6 = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff5", DbType:="Int")>  _
		Public Property Coff5() As System.Nullable(Of Integer)
			Get
				Return Me._Coff5
			End Get
			Set
				If (Me._Coff5.Equals(value) = false) Then
					Me._Coff5 = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff4", DbType:="Int")>  _
		Public Property Coff4() As System.Nullable(Of Integer)
			Get
				Return Me._Coff4
			End Get
			Set
				If (Me._Coff4.Equals(value) = false) Then
					Me._Coff4 = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff3", DbType:="Int")>  _
		Public Property Coff3() As System.Nullable(Of Integer)
			Get
				Return Me._Coff3
			End Get
			Set
				If (Me._Coff3.Equals(value) = false) Then
					Me._Coff3 = value
				End If
			End Set
		End Property
		
		
		''' <summary>
		''' One of two columns mapped with CanBeNull:=false, alongside IssuingDate; this setter
		''' still accepts Nothing without checking.
		''' </summary>
		<Column(Storage:="_FullName", DbType:="NVarChar(501) NOT NULL", CanBeNull:=false)>  _
		Public Property FullName() As String
			Get
				Return Me._FullName
			End Get
			Set
				If (String.Equals(Me._FullName, value) = false) Then
					Me._FullName = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
		Public Property MemberShipESNo() As String
			Get
				Return Me._MemberShipESNo
			End Get
			Set
				If (String.Equals(Me._MemberShipESNo, value) = false) Then
					Me._MemberShipESNo = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_BI_City", DbType:="Int")>  _
		Public Property BI_City() As System.Nullable(Of Integer)
			Get
				Return Me._BI_City
			End Get
			Set
				If (Me._BI_City.Equals(value) = false) Then
					Me._BI_City = value
				End If
			End Set
		End Property
		
		
		<Column(Storage:="_Coff1", DbType:="Int")>  _
		Public Property Coff1() As System.Nullable(Of Integer)
			Get
				Return Me._Coff1
			End Get
			Set
				If (Me._Coff1.Equals(value) = false) Then
					Me._Coff1 = value
				End If
			End Set
		End Property
		
		
		''' <summary>
		''' Decimal(36,0) stores whole numbers of up to 36 digits, beyond the range of Long, so the
		''' value is held as a nullable Decimal.
		''' </summary>
		<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
		Public Property MemberCore() As System.Nullable(Of Decimal)
			Get
				Return Me._MemberCore
			End Get
			Set
				If (Me._MemberCore.Equals(value) = false) Then
					Me._MemberCore = value
				End If
			End Set
		End Property
		
		
		''' <summary>
		''' Fields start at their defaults: Nothing for strings and Nullable values.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub
	End Class
