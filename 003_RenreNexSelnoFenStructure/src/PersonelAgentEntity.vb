''' <summary>
''' Plain value holder for one row of dbo.PersonelAgent, with a private backing field and a public
''' get/set property per column. No property validates, converts or links to another: identity,
''' contact, contract, vehicle, mobile-login, live-location and audit values are all stored exactly
''' as assigned. Unset numeric members read as 0 and unset strings as Nothing. Several numeric
''' columns use Short, others Integer, Decimal or Double, so callers must convert data-layer values
''' to the exact member type when filling an instance. The table name sits in a settable property,
''' and that property is the only member with an initial value.
''' </summary>
Public Class PersonelAgentEntity 
        ''' <summary>
        ''' The table name starts as "dbo.PersonelAgent" and can be reassigned with no check; code
        ''' building queries from TbName will use whatever value was last set.
        ''' </summary>
        Private M_TbName As String = "dbo.PersonelAgent"
        Public Property TbName() As String
            Get
                Return Me.M_TbName
            End Get
            Set(ByVal value As String)
                Me.M_TbName = value
            End Set
        End Property
                                             
            ''' <summary>
            ''' The key is Decimal, like the ID of the entity in the other file, so numeric SQL keys
            ''' fit without narrowing. A new instance reports 0.
            ''' </summary>
            Private M_ID As Decimal
            Public Property ID() As Decimal
                Get
                    Return M_ID
                End Get
                Set(ByVal Value As Decimal)
                    M_ID = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' OfficeBase is also a Decimal, so it can hold a key value of the same type as ID; no
            ''' lookup is made here.
            ''' </summary>
            Private M_OfficeBase As Decimal
            Public Property OfficeBase() As Decimal
                Get
                    Return M_OfficeBase
                End Get
                Set(ByVal Value As Decimal)
                    M_OfficeBase = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' FullName is stored on its own. Nothing derives it from FirstName and LastName or
            ''' keeps the three in step, so a caller changing one must update the others itself.
            ''' </summary>
            Private M_FullName As String
            Public Property FullName() As String
                Get
                    Return M_FullName
                End Get
                Set(ByVal Value As String)
                    M_FullName = Value
                End Set
            End Property
                                             
            Private M_FirstName As String
            Public Property FirstName() As String
                Get
                    Return M_FirstName
                End Get
                Set(ByVal Value As String)
                    M_FirstName = Value
                End Set
            End Property
                                             
            Private M_LastName As String
            Public Property LastName() As String
                Get
                    Return M_LastName
                End Get
                Set(ByVal Value As String)
                    M_LastName = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' PersoneliCode is an Integer, so any leading zeros in a source value are lost. Values
            ''' beyond the Int32 range cannot be assigned without an overflow in the conversion.
            ''' </summary>
            Private M_PersoneliCode As Integer
            Public Property PersoneliCode() As Integer
                Get
                    Return M_PersoneliCode
                End Get
                Set(ByVal Value As Integer)
                    M_PersoneliCode = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' MW_Gender is a Short code with no range check here. An unset instance holds 0, which
            ''' callers cannot tell apart from a real stored 0.
            ''' </summary>
            Private M_MW_Gender As Short
            Public Property MW_Gender() As Short
                Get
                    Return M_MW_Gender
                End Get
                Set(ByVal Value As Short)
                    M_MW_Gender = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' IdentityNo and NationalCode are Strings rather than numbers, so leading zeros and
            ''' non-digit characters survive unchanged. No length or checksum rule is applied.
            ''' </summary>
            Private M_IdentityNo As String
            Public Property IdentityNo() As String
                Get
                    Return M_IdentityNo
                End Get
                Set(ByVal Value As String)
                    M_IdentityNo = Value
                End Set
            End Property
                                             
            Private M_NationalCode As String
            Public Property NationalCode() As String
                Get
                    Return M_NationalCode
                End Get
                Set(ByVal Value As String)
                    M_NationalCode = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' BirthDate is free text, like every date in this class. Comparing two of them
            ''' compares strings, not dates, unless the caller parses them first.
            ''' </summary>
            Private M_BirthDate As String
            Public Property BirthDate() As String
                Get
                    Return M_BirthDate
                End Get
                Set(ByVal Value As String)
                    M_BirthDate = Value
                End Set
            End Property
                                             
            Private M_BirthPlace As String
            Public Property BirthPlace() As String
                Get
                    Return M_BirthPlace
                End Get
                Set(ByVal Value As String)
                    M_BirthPlace = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Mobile and Tell are separate Strings with no format rule; empty and Nothing are both
            ''' accepted and kept distinct.
            ''' </summary>
            Private M_Mobile As String
            Public Property Mobile() As String
                Get
                    Return M_Mobile
                End Get
                Set(ByVal Value As String)
                    M_Mobile = Value
                End Set
            End Property
                                             
            Private M_Tell As String
            Public Property Tell() As String
                Get
                    Return M_Tell
                End Get
                Set(ByVal Value As String)
                    M_Tell = Value
                End Set
            End Property
                                             
            Private M_FatherName As String
            Public Property FatherName() As String
                Get
                    Return M_FatherName
                End Get
                Set(ByVal Value As String)
                    M_FatherName = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' ContractNumber and ContractDate are independent Strings, so the class does not
            ''' ensure that one is present whenever the other is.
            ''' </summary>
            Private M_ContractNumber As String
            Public Property ContractNumber() As String
                Get
                    Return M_ContractNumber
                End Get
                Set(ByVal Value As String)
                    M_ContractNumber = Value
                End Set
            End Property
                                             
            Private M_ContractDate As String
            Public Property ContractDate() As String
                Get
                    Return M_ContractDate
                End Get
                Set(ByVal Value As String)
                    M_ContractDate = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' CarNumber is free text and stands apart from MW_CarType below; nothing ties a plate
            ''' value to a car type code.
            ''' </summary>
            Private M_CarNumber As String
            Public Property CarNumber() As String
                Get
                    Return M_CarNumber
                End Get
                Set(ByVal Value As String)
                    M_CarNumber = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' MW_Validation and MW_ValidatePersonelComment are separate Short codes with no rule
            ''' relating them, and both default to 0.
            ''' </summary>
            Private M_MW_Validation As Short
            Public Property MW_Validation() As Short
                Get
                    Return M_MW_Validation
                End Get
                Set(ByVal Value As Short)
                    M_MW_Validation = Value
                End Set
            End Property
                                                     
            Private M_MW_ValidatePersonelComment As Short
            Public Property MW_ValidatePersonelComment() As Short
                Get
                    Return M_MW_ValidatePersonelComment
                End Get
                Set(ByVal Value As Short)
                    M_MW_ValidatePersonelComment = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' Like MW_Gender, MW_MaritalType is a Short code held without range checks.
            ''' </summary>
            Private M_MW_MaritalType As Short
            Public Property MW_MaritalType() As Short
                Get
                    Return M_MW_MaritalType
                End Get
                Set(ByVal Value As Short)
                    M_MW_MaritalType = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' BI_EducationDegree is a Short, while BI_City further down is an Integer. A value
            ''' copied between the two must fit in a Short.
            ''' </summary>
            Private M_BI_EducationDegree As Short
            Public Property BI_EducationDegree() As Short
                Get
                    Return M_BI_EducationDegree
                End Get
                Set(ByVal Value As Short)
                    M_BI_EducationDegree = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' ThumbUrl holds whatever string is assigned. It is not checked as a URL or as a path.
            ''' </summary>
            Private M_ThumbUrl As String
            Public Property ThumbUrl() As String
                Get
                    Return M_ThumbUrl
                End Get
                Set(ByVal Value As String)
                    M_ThumbUrl = Value
                End Set
            End Property
                                             
            Private M_EntityCode As String
            Public Property EntityCode() As String
                Get
                    Return M_EntityCode
                End Get
                Set(ByVal Value As String)
                    M_EntityCode = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' EmployementDate is a String with no format or ordering rule relative to ContractDate
            ''' or BirthDate.
            ''' </summary>
            Private M_EmployementDate As String
            Public Property EmployementDate() As String
                Get
                    Return M_EmployementDate
                End Get
                Set(ByVal Value As String)
                    M_EmployementDate = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Address is unbounded text here; any length limit is left to the table column.
            ''' </summary>
            Private M_Address As String
            Public Property Address() As String
                Get
                    Return M_Address
                End Get
                Set(ByVal Value As String)
                    M_Address = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' MW_EmployementType is another Short code whose default of 0 matches an unset row.
            ''' </summary>
            Private M_MW_EmployementType As Short
            Public Property MW_EmployementType() As Short
                Get
                    Return M_MW_EmployementType
                End Get
                Set(ByVal Value As Short)
                    M_MW_EmployementType = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' NationalCodeFileName is only a name string. No file is read or checked to exist when
            ''' it is set.
            ''' </summary>
            Private M_NationalCodeFileName As String
            Public Property NationalCodeFileName() As String
                Get
                    Return M_NationalCodeFileName
                End Get
                Set(ByVal Value As String)
                    M_NationalCodeFileName = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Comment accepts any text, including Nothing, with no trimming.
            ''' </summary>
            Private M_Comment As String
            Public Property Comment() As String
                Get
                    Return M_Comment
                End Get
                Set(ByVal Value As String)
                    M_Comment = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Modifier and Creator are Integers while ID is Decimal. A user identifier larger than
            ''' Int32 cannot be stored in these audit fields.
            ''' </summary>
            Private M_Modifier As Integer
            Public Property Modifier() As Integer
                Get
                    Return M_Modifier
                End Get
                Set(ByVal Value As Integer)
                    M_Modifier = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' ModifiedDate and CreatedDate are Strings, as in the other entity. The class never
            ''' sets them itself, so the caller must fill both.
            ''' </summary>
            Private M_ModifiedDate As String
            Public Property ModifiedDate() As String
                Get
                    Return M_ModifiedDate
                End Get
                Set(ByVal Value As String)
                    M_ModifiedDate = Value
                End Set
            End Property
                                             
            Private M_Creator As Integer
            Public Property Creator() As Integer
                Get
                    Return M_Creator
                End Get
                Set(ByVal Value As Integer)
                    M_Creator = Value
                End Set
            End Property
                                                     
            Private M_CreatedDate As String
            Public Property CreatedDate() As String
                Get
                    Return M_CreatedDate
                End Get
                Set(ByVal Value As String)
                    M_CreatedDate = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' MW_PersonelAgentRole is a Short code stored as given, like the other MW_ members.
            ''' </summary>
            Private M_MW_PersonelAgentRole As Short
            Public Property MW_PersonelAgentRole() As Short
                Get
                    Return M_MW_PersonelAgentRole
                End Get
                Set(ByVal Value As Short)
                    M_MW_PersonelAgentRole = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' UserNameMobile, PasswordMobile and IMEIMobile are three independent Strings. The
            ''' class applies no transformation to any of them.
            ''' </summary>
            Private M_UserNameMobile As String
            Public Property UserNameMobile() As String
                Get
                    Return M_UserNameMobile
                End Get
                Set(ByVal Value As String)
                    M_UserNameMobile = Value
                End Set
            End Property
                                             
            Private M_PasswordMobile As String
            Public Property PasswordMobile() As String
                Get
                    Return M_PasswordMobile
                End Get
                Set(ByVal Value As String)
                    M_PasswordMobile = Value
                End Set
            End Property
                                             
            Private M_IMEIMobile As String
            Public Property IMEIMobile() As String
                Get
                    Return M_IMEIMobile
                End Get
                Set(ByVal Value As String)
                    M_IMEIMobile = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' MW_CarType is a Short code with a default of 0.
            ''' </summary>
            Private M_MW_CarType As Short
            Public Property MW_CarType() As Short
                Get
                    Return M_MW_CarType
                End Get
                Set(ByVal Value As Short)
                    M_MW_CarType = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' MW_Live is a Short kept apart from the coordinates below. Setting it does not clear
            ''' or refresh LatLive, LonLive or the log times.
            ''' </summary>
            Private M_MW_Live As Short
            Public Property MW_Live() As Short
                Get
                    Return M_MW_Live
                End Get
                Set(ByVal Value As Short)
                    M_MW_Live = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' LatLive and LonLive are Doubles defaulting to 0, so an instance with no location
            ''' reads as the point 0,0 unless MW_Live or the log time is consulted.
            ''' </summary>
            Private M_LatLive As Double
            Public Property LatLive() As Double
                Get
                    Return M_LatLive
                End Get
                Set(ByVal Value As Double)
                    M_LatLive = Value
                End Set
            End Property
                                                     
            Private M_LonLive As Double
            Public Property LonLive() As Double
                Get
                    Return M_LonLive
                End Get
                Set(ByVal Value As Double)
                    M_LonLive = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' LogDateTimeLive and EngLogDateTimeLive are two separate Strings. Neither is computed
            ''' from the other, so the caller must set both when a location is logged.
            ''' </summary>
            Private M_LogDateTimeLive As String
            Public Property LogDateTimeLive() As String
                Get
                    Return M_LogDateTimeLive
                End Get
                Set(ByVal Value As String)
                    M_LogDateTimeLive = Value
                End Set
            End Property
                                             
            Private M_EngLogDateTimeLive As String
            Public Property EngLogDateTimeLive() As String
                Get
                    Return M_EngLogDateTimeLive
                End Get
                Set(ByVal Value As String)
                    M_EngLogDateTimeLive = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' PDFFileName is just stored text, with no extension or path check.
            ''' </summary>
            Private M_PDFFileName As String
            Public Property PDFFileName() As String
                Get
                    Return M_PDFFileName
                End Get
                Set(ByVal Value As String)
                    M_PDFFileName = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' TelegramId is a Decimal, not an Integer, so identifiers outside the Int32 range fit
            ''' without overflow.
            ''' </summary>
            Private M_TelegramId As Decimal
            Public Property TelegramId() As Decimal
                Get
                    Return M_TelegramId
                End Get
                Set(ByVal Value As Decimal)
                    M_TelegramId = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' ChargePersonel is an Integer with no sign or range check, so negative values are
            ''' accepted.
            ''' </summary>
            Private M_ChargePersonel As Integer
            Public Property ChargePersonel() As Integer
                Get
                    Return M_ChargePersonel
                End Get
                Set(ByVal Value As Integer)
                    M_ChargePersonel = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' BI_City is an Integer code stored as assigned. Unlike BI_EducationDegree it is not
            ''' narrowed to Short.
            ''' </summary>
            Private M_BI_City As Integer
            Public Property BI_City() As Integer
                Get
                    Return M_BI_City
                End Get
                Set(ByVal Value As Integer)
                    M_BI_City = Value
                End Set
            End Property
                                                     
End Class
