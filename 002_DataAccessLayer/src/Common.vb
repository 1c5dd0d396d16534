' Shared helpers for the data access layer: creating the LINQ to SQL database and running its
' companion SQL script, converting between Gregorian dates and Persian calendar strings through
' the Persia library, formatting the current time, creating data-access objects by name through
' reflection, and copying property values between objects or from a string dictionary. The numeric
' date helpers produce year/month/day with month and day padded to two digits. GetEnglishDate and
' AddDurationDate parse that form back by splitting on a space and then on slashes. The copy
' routines walk properties by reflection and skip Nothing values, and a failure on one property is
' caught so the rest still copy. CreateDataBase reads the Shared DataBaseName, so that field must
' be set before it is called.
Imports Persia
Imports System.Reflection
Public Class Common



    ''' <summary>
    ''' Process-wide settings held in Shared fields, so every caller and every Common instance sees
    ''' the same values; of these, only DataBaseName is read by the methods here.
    ''' </summary>
    Public Shared DataContextName As String = "DataModelDataContext"
    Public Shared PathDll As String
    Public Shared ConnectionString As String
    Public Shared DataBaseName As String = ""
    ''' <summary>
    ''' Shared Property it is shared between all class
    ''' </summary>

    Public Shared SystemUserID As Integer = 9999

    ''' <summary>
    ''' Further Shared state for the current user and settings; nothing in this class reads or
    ''' writes these fields, so they are set and used elsewhere.
    ''' </summary>
    Public Shared ObjUser As UserAgent
    Public Shared ApplicationLimitationExp As String
    Public Shared CustomerLimitation As EnumSetting.CustomerLimitation
    Public Shared objAgentSetting As AgentSetting
    ''' <summary>
    ''' create data base in SharedLibrary
    ''' </summary>
    Public Shared Sub CreateDataBase()
        ' Any failure from opening the connection, creating the database or running a script batch
        ' is rethrown to the caller.
        Try
            'Create connection string for Database

            ' Creating an cObject of Datacontext Class and passing
            ' the connection string in it's constructor.

            Dim BaseDBDataContext As New DataModelDataContext("Initial Catalog=" & DataBaseName & ";Integrated Security=sspi")

            'Checking the DataBase Exists or not

            If BaseDBDataContext.DatabaseExists = False Then


                ' Creating database
                BaseDBDataContext.CreateDatabase()

                ' Your database has been created successfullly.

                ' Then the objects the mapping cannot make (procedures, tables, delete rules): the
                ' script named after the database beside this assembly, one batch per GO line.
                Dim Script As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Common).Assembly.Location), BaseDBDataContext.Connection.Database & ".sql")
                ' The script only runs in the branch where the database was just created, so an
                ' existing database is never re-scripted; a missing script file is silently
                ' skipped.
                If IO.File.Exists(Script) Then
                    ' Multiline mode makes ^ and $ match at each line, so only a line holding GO
                    ' by itself (any case, surrounding whitespace allowed) splits batches; a line
                    ' such as GOTO does not match because $ must follow.
                    For Each Batch As String In Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(Script), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                        ' Blank pieces, such as the text after a trailing GO, are skipped so no
                        ' empty command is sent.
                        If Batch.Trim() <> "" Then BaseDBDataContext.ExecuteCommand(Batch)
                    Next
                End If

            End If
        Catch ex As Exception
            Throw ex
        End Try


    End Sub
    ''' <summary>
    ''' Unlike CreateDataBase, this ignores DataBaseName and checks whatever database the context's
    ''' parameterless constructor connects to.
    ''' </summary>
    Public Shared Function ExistDatabase() As Boolean
        Try
            Dim BaseDBDataContext As New DataModelDataContext()
            Return BaseDBDataContext.DatabaseExists

        Catch ex As Exception
            Throw ex

        End Try
    End Function
    ''' <summary>
    ''' Produces the padded year/month/day Persian string for any date; AddDurationDate uses it for
    ''' its Persian result.
    ''' </summary>
    Function PersianDate(ByVal PDate As Date) As String
        If PDate.ToString = "" Then
            Return ""
        Else
            Dim parts() As String
            Dim shamsiDate As String
            ' The Simple form is split on "/" and must yield three parts, or indexing parts(2)
            ' throws.
            shamsiDate = (Persia.Calendar.ConvertToPersian(PDate).Simple)
            parts = shamsiDate.Split("/")
            ' Each part is passed through Number.ConvertToLatin so that the numeric comparison and
            ' the padding below work on Latin digits.
            parts(0) = Number.ConvertToLatin(parts(0))
            parts(1) = Number.ConvertToLatin(parts(1))
            parts(2) = Number.ConvertToLatin(parts(2))
            ' parts(1) < 10 compares a string with a number, so VB converts the text to a number
            ' first; for example, month "3" and day "5" become "03" and "05", while "11" is left
            ' unchanged.
            shamsiDate = parts(0) & "/" & IIf((parts(1) < 10), ("0" & parts(1)), parts(1)) & "/" & IIf((parts(2) < 10), ("0" & parts(2)), parts(2))
            Return shamsiDate
        End If

    End Function

    ''' <summary>
    ''' No return type is declared, so the result comes back as Object, although its value is always
    ''' an "HH:mm" string.
    ''' </summary>
    Public Function GetTime()
        Try
            Dim StrH, StrM As String
            ' TimeOfDay gives a 24-hour clock; for example, 9 hours and 5 minutes yields "09:05"
            ' and 21:40 yields "21:40".
            StrH = IIf(TimeOfDay.Hour < 10, "0" & TimeOfDay.Hour, TimeOfDay.Hour)
            StrM = IIf(TimeOfDay.Minute < 10, "0" & TimeOfDay.Minute, TimeOfDay.Minute)
            Return StrH & ":" & StrM
        Catch ex As Exception
            Throw ex

        End Try


    End Function

    ''' <summary>
    ''' Same padding as GetTime with seconds added; for example, 7:03:09 gives "07:03:09".
    ''' </summary>
    Public Function GetTimeWithSecond() As String
        Try
            Dim StrH, StrM, StrS As String
            StrH = IIf(TimeOfDay.Hour < 10, "0" & TimeOfDay.Hour, TimeOfDay.Hour)
            StrM = IIf(TimeOfDay.Minute < 10, "0" & TimeOfDay.Minute, TimeOfDay.Minute)
            StrS = IIf(TimeOfDay.Second < 10, "0" & TimeOfDay.Second, TimeOfDay.Second)
            Return StrH & ":" & StrM & ":" & StrS
        Catch ex As Exception
            Throw ex

        End Try
    End Function

    ''' <summary>
    ''' Selects the output of AddDurationDate: English returns the Gregorian date and Persian
    ''' returns the padded Persian string.
    ''' </summary>
    Enum DateType
        English = 0
        Persian = 1

    End Enum

    ''' <summary>
    ''' Unit for AddDurationDate; Sec and any value not listed both fall to the seconds branch.
    ''' </summary>
    Enum Duration
        Min = 0
        Sec = 1
        Hour = 2
    End Enum

    ''' <summary>
    ''' Same conversion as GetPersinanDate applied to Now.Date, so the time of day never affects the
    ''' result.
    ''' </summary>
    Function Today() As String
        Try
            Dim shamsiDate As String
            shamsiDate = (Persia.Calendar.ConvertToPersian(Now.Date).Simple)
            Dim parts() As String
            parts = shamsiDate.Split("/")
            parts(0) = Number.ConvertToLatin(parts(0))
            parts(1) = Number.ConvertToLatin(parts(1))
            parts(2) = Number.ConvertToLatin(parts(2))

            shamsiDate = parts(0) & "/" & IIf((parts(1) < 10), ("0" & parts(1)), parts(1)) & "/" & IIf((parts(2) < 10), ("0" & parts(2)), parts(2))


            Return shamsiDate

        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Identical in result to PersianDate; the only difference is that failures here are rethrown
    ''' from a Try block.
    ''' </summary>
    Function GetPersinanDate(ByVal PDate As Date) As String
        Try
            Dim shamsiDate As String
            Dim parts() As String


            shamsiDate = (Persia.Calendar.ConvertToPersian(PDate).Simple)
            parts = shamsiDate.Split("/")
            parts(0) = Number.ConvertToLatin(parts(0))
            parts(1) = Number.ConvertToLatin(parts(1))
            parts(2) = Number.ConvertToLatin(parts(2))
            shamsiDate = parts(0) & "/" & IIf((parts(1) < 10), ("0" & parts(1)), parts(1)) & "/" & IIf((parts(2) < 10), ("0" & parts(2)), parts(2))

            Return shamsiDate
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''' <summary>
    ''' Accepts the padded form, or the same with a space-separated time after it; anything after
    ''' the first space is dropped, so the result is midnight of that day.
    ''' </summary>
    Function GetEnglishDate(ByVal PpersianDate As String) As DateTime
        Try
            Dim dayText, monthText, yearText, dat As String
            dat = (PpersianDate.Split(" "))(0)
            yearText = (dat.Split("/"))(0)
            monthText = (dat.Split("/"))(1)
            dayText = (dat.Split("/"))(2)
            ' The text parts are passed directly to ConvertToGregorian without ConvertToLatin,
            ' unlike AddDurationDate; the DateType value 1 is the same one that AddDurationDate
            ' uses.
            Return Calendar.ConvertToGregorian(yearText, monthText, dayText, CType(1, Persia.DateType))

        Catch ex As Exception
            Throw

        End Try


    End Function
    ''' <summary>
    ''' Parses a Persian date with an optional time, shifts it by pVal units, and returns it in the
    ''' requested calendar; a negative pVal moves it backwards.
    ''' </summary>
    Function AddDurationDate(ByVal PpersianDate As String, ByVal pVal As Integer, ByVal pType As Duration, ByVal pResult As DateType) As String
        Try
            Dim dayText, monthText, yearText, dat As String
            Dim Englishdate As Date
            Dim HH As String = "00"
            Dim MM As String = "00"
            Dim ss As String = "00"

            dat = (PpersianDate.Split(" "))(0)
            yearText = Number.ConvertToLatin((dat.Split("/"))(0))
            monthText = Number.ConvertToLatin((dat.Split("/"))(1))
            dayText = Number.ConvertToLatin((dat.Split("/"))(2))

            ' When a time is present it must contain three colon-separated parts, or indexing (2)
            ' throws and the exception is rethrown.
            If PpersianDate.Split(" ").Length > 1 Then

                HH = (PpersianDate.Split(" ")(1)).Split(":")(0)
                MM = (PpersianDate.Split(" ")(1)).Split(":")(1)
                ss = (PpersianDate.Split(" ")(1)).Split(":")(2)
            End If
            Englishdate = Calendar.ConvertToGregorian(yearText, monthText, dayText, CType(1, Persia.DateType))
            ' The text hour, minute and second are implicitly converted to numbers for the Add
            ' calls.
            Englishdate = Englishdate.AddHours(HH).AddMinutes(MM).AddSeconds(ss)

            Select Case pType


                ' For example, an input with time 10:00:00, pVal 90 and Duration.Min reaches the
                ' Min branch and gives 11:30:00 on the same day.
                Case Duration.Hour
                    Englishdate = Englishdate.AddHours(pVal)

                Case Duration.Min
                    Englishdate = Englishdate.AddMinutes(pVal)
                Case Else
                    Englishdate = Englishdate.AddSeconds(pVal)


            End Select
            If DateType.English = pResult Then
                ' The function returns String, so the Date is converted with VB's default
                ' date-to-string conversion, and its format follows the current culture.
                Return Englishdate
            Else

                ' PersianDate returns only the date, so any time of day, including one produced by
                ' the added duration, is lost in the Persian result.
                Return PersianDate(Englishdate)
            End If


        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' On any exception the empty Catch lets control reach End Function, so the result is Nothing
    ''' rather than an error.
    ''' </summary>
    Function GetTodayPersian() As String
        Try
            Return Calendar.ConvertToPersian(DateTime.Today).Persian
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Returns the library's Persian text form of the date; like GetTodayPersian, it yields Nothing
    ''' if the conversion throws.
    ''' </summary>
    Function GetPersianDescription(pDate As DateTime) As String
        Try
            Return Calendar.ConvertToPersian(pDate).Persian
        Catch
        End Try
    End Function
    Function GetDatePersianWeekDay(pDate As DateTime) As String
        Try
            ' Takes the second space-separated word of the Weekday text; if there are fewer than
            ' two words, the index error is caught and Nothing is returned.
            Return Calendar.ConvertToPersian(pDate).Weekday.Split(" ")(1)
        Catch
        End Try
    End Function

    ''' <summary>
    ''' create instance of object class inside
    ''' </summary>
    ''' <param name="ObjectName"> object name</param>
    ''' <returns>new object of this class</returns>
    Public Function CreateInsnatnceObject(ByVal ObjectName As String)

        ' Delegates entirely to CreateInsnatnceObjectFromSprcified; the name is therefore resolved
        ' inside the DataAccessLayer namespace of the executing assembly.
        Try

            Return CreateInsnatnceObjectFromSprcified(ObjectName)
        Catch ex As Exception
            Throw ex

        End Try
    End Function

    Public Function CreateInsnatnceObjectFromSprcified(ByVal DataAccessObjectName As String)
        Dim myAssembly As System.Reflection.Assembly = _
        System.Reflection.Assembly.GetExecutingAssembly()
        ' Assembly.CreateInstance returns Nothing when no type has that full name, so callers must
        ' check for Nothing; the type also needs a public parameterless constructor.
        Return myAssembly.CreateInstance("DataAccessLayer." & DataAccessObjectName)
    End Function

    ''' <summary>
    ''' To Copy Items in same Class From one Cobject To another for specific property
    ''' </summary>
    ''' <param name="SourceObject">Source Object From which properites going to copy</param>
    ''' <param name="DestenitionObject">Target Object To which properites going to</param>
    ''' <param name="pListOfProperty">List Of Property That Need to Set</param>
    Public Sub CopyObjectForSomeProperty(ByVal SourceObject As Object, ByRef DestenitionObject As Object, ByVal pListOfProperty As List(Of String))

        ' Copies only the properties named in pListOfProperty, with the same skips and conversion
        ' as CopyObjectForUpdate, except that ID is not excluded.
        Try
            Dim pr As Reflection.PropertyInfo
            Dim value As Object
            ' Property names are matched with List.Contains, which compares exactly and is
            ' case-sensitive.
            For Each prop As Reflection.PropertyInfo In SourceObject.GetType.GetProperties().Where(Function(x) pListOfProperty.Contains((x.Name)))

                Try
                    ' Collection associations (EntitySet) and properties whose type lives in the
                    ' DataAccessLayer namespace, such as related entities, are never copied, so
                    ' only scalar column values move.
                    If prop.PropertyType.FullName.Contains("System.Data.Linq.EntitySet") Or prop.PropertyType.FullName.StartsWith("DataAccessLayer") Then Continue For


                    If prop.Name.ToUpper <> "" Then

                        value = SourceObject.GetType.GetProperty(prop.Name).GetValue(SourceObject, Nothing)
                        If Not IsNothing(value) Then
                            pr = DestenitionObject.GetType.GetProperty(prop.Name)
                            ' CTypeDynamic converts the value to the destination property's type,
                            ' which allows copying between different classes whose properties
                            ' share a name but not a type.
                            If Not IsNothing(pr) Then pr.SetValue(DestenitionObject, CTypeDynamic(value, pr.PropertyType), Nothing)
                        End If

                    End If

                Catch ex As Exception

                End Try
            Next


        Catch ex As Exception
            Throw

        End Try


    End Sub

    ''' <summary>
    ''' To Copy Items in same Class From one Cobject To another
    ''' </summary>
    ''' <param name="SourceObject">Source Object From which properites going to copy</param>
    ''' <param name="DestenitionObject">Target Object To which properites going to</param>
    Public Sub CopyObjectForUpdate(ByVal SourceObject As Object, ByRef DestenitionObject As Object)

        ' Copies every scalar property except ID and columns marked UpdateCheck.Never; a Nothing
        ' value leaves the destination's value unchanged, and errors on a single property are
        ' swallowed.
        Try
            Dim pr As PropertyInfo
            Dim value As Object
            For Each prop As PropertyInfo In SourceObject.GetType.GetProperties()

                Try
                    If prop.PropertyType.FullName.Contains("System.Data.Linq.EntitySet") Or prop.PropertyType.FullName.StartsWith("DataAccessLayer") Then Continue For


                    Try
                        ' Only the first custom attribute is examined; when it is missing or is
                        ' not a ColumnAttribute, the cast throws, the empty Catch ignores it, and
                        ' the property is copied.
                        If CType(prop.GetCustomAttributes(False)(0), System.Data.Linq.Mapping.ColumnAttribute).UpdateCheck = Data.Linq.Mapping.UpdateCheck.Never Then Continue For

                    Catch
                    End Try
                    ' ToUpper makes the ID exclusion case-insensitive, so the destination keeps
                    ' its own key.
                    If prop.Name.ToUpper <> "ID" Then

                        value = SourceObject.GetType.GetProperty(prop.Name).GetValue(SourceObject, Nothing)
                        If Not IsNothing(value) Then
                            pr = DestenitionObject.GetType.GetProperty(prop.Name)
                            If Not IsNothing(pr) Then pr.SetValue(DestenitionObject, CTypeDynamic(value, pr.PropertyType), Nothing)
                        End If

                    End If

                Catch ex As Exception

                End Try
            Next


        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' To Copy Items in same Class From one Cobject To another that value not Zero
    ''' </summary>
    ''' <param name="SourceObject">Source Object From which properites going to copy</param>
    ''' <param name="DestenitionObject">Target Object To which properites going to</param>
    Public Sub CopyObjectForUpdateNotZeroValue(ByVal SourceObject As Object, ByRef DestenitionObject As Object)

        ' Same as CopyObjectForUpdate, but also skips values that read as zero, so that zero means
        ' "not supplied".
        Try
            Dim pr As PropertyInfo
            Dim value As Object
            Dim dec As Decimal
            For Each prop As PropertyInfo In SourceObject.GetType.GetProperties()

                Try
                    If prop.PropertyType.FullName.Contains("System.Data.Linq.EntitySet") Or prop.PropertyType.FullName.StartsWith("DataAccessLayer") Then Continue For



                    Try
                        If CType(prop.GetCustomAttributes(False)(0), System.Data.Linq.Mapping.ColumnAttribute).UpdateCheck = Data.Linq.Mapping.UpdateCheck.Never Then Continue For

                    Catch
                    End Try
                    If prop.Name.ToUpper <> "ID" Then

                        value = SourceObject.GetType.GetProperty(prop.Name).GetValue(SourceObject, Nothing)
                        If Not IsNothing(value) Then

                            'If it is zero then don't copy
                            If Decimal.TryParse(value.ToString(), dec) Then
                                ' Any value whose text parses as a decimal equal to zero, such as
                                ' 0, 0.00 or the string "0", is skipped, and the destination keeps
                                ' its old value; False is still copied because "False" does not
                                ' parse.
                                If dec = 0 Then Continue For

                            End If



                            pr = DestenitionObject.GetType.GetProperty(prop.Name)
                            If Not IsNothing(pr) Then pr.SetValue(DestenitionObject, CTypeDynamic(value, pr.PropertyType), Nothing)
                        End If

                    End If

                Catch ex As Exception

                End Try
            Next


        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' To Copy Items in same Class From one Cobject To another
    ''' </summary>
    ''' <param name="SourceObject">Source Object From which properites going to copy</param>
    ''' <param name="DestenitionObject">Target Object To which properites going to</param>
    Public Sub CopyObject(ByVal SourceObject As Object, ByRef DestenitionObject As Object)

        ' Unlike the Update variants, this does not skip associations or ID and performs no type
        ' conversion, so a value whose type does not match the destination property fails and is
        ' skipped by the inner Catch.
        Try
            Dim dec As Decimal
            Dim value As Object
            For Each prop As PropertyInfo In SourceObject.GetType.GetProperties()

                Try

                    If prop.Name.ToUpper <> "" Then

                        value = SourceObject.GetType.GetProperty(prop.Name).GetValue(SourceObject, Nothing)
                        Try
                            ' The value is read before this check, but a column marked
                            ' UpdateCheck.Never is still skipped before anything is written.
                            If CType(prop.GetCustomAttributes(False)(0), System.Data.Linq.Mapping.ColumnAttribute).UpdateCheck = Data.Linq.Mapping.UpdateCheck.Never Then Continue For

                        Catch
                        End Try

                        If Not IsNothing(value) Then
                            If Decimal.TryParse(value.ToString(), dec) Then
                                ' As in CopyObjectForUpdateNotZeroValue, zero-valued properties
                                ' are not copied.
                                If dec = 0 Then Continue For

                            End If
                            If Not IsNothing(DestenitionObject.GetType.GetProperty(prop.Name)) Then
                                DestenitionObject.GetType.GetProperty(prop.Name).SetValue(DestenitionObject, value, Nothing)
                            End If
                        End If
                    End If

                Catch ex As Exception

                End Try
            Next


        Catch ex As Exception
            Throw ex

        End Try


    End Sub

    ''' <summary>
    ''' Differs from CreateInsnatnceObjectFromSprcified by searching the assembly that defines
    ''' BaseDataAccessLayer instead of the executing one; it also returns Nothing for an unknown
    ''' name.
    ''' </summary>
    Public Function CreateInstanceFromAssmbly(ByVal DataAccessObjectName As String)

        Try
            Dim assembly As Assembly = Assembly.GetAssembly(GetType(BaseDataAccessLayer))
            Return assembly.CreateInstance("DataAccessLayer." & DataAccessObjectName)
        Catch ex As Exception
            Throw ex

        End Try


    End Function

    ''' <summary>
    ''' Copy from Json Object to Object When Name of object is Same
    ''' </summary>
    Public Shared Sub CopyJsonObject(ByVal SourceObject As Dictionary(Of String, String), ByRef DestenitionObject As Object, Optional ByVal NullValueINcluded As Boolean = False)

        ' Keys are matched to destination property names with GetProperty, which is
        ' case-sensitive, so the key "name" will not set a property called Name.
        Try
            ' list Of dictonary 
            Dim ListOfDic As Object = (From G In SourceObject Where Not G.Value Is Nothing)

            ' Item is late-bound as Object, so Key and Value are resolved at run time on each
            ' dictionary entry.
            For Each Item As Object In ListOfDic
                Dim pr As PropertyInfo = DestenitionObject.GetType.GetProperty(Item.Key)

                If Not IsNothing(pr) Then
                    ' Blank values and the text "null" in any casing are ignored, so the
                    ' destination keeps its current value for those keys.
                    If Not String.IsNullOrWhiteSpace(Item.Value) Then
                        If Item.Value.ToLower() <> "null" Then

                            If pr.CanWrite Then
                                Try
                                    ' CTypeDynamic converts the string to the property type; a
                                    ' value that cannot convert, such as "abc" for an Integer, is
                                    ' silently skipped.
                                    pr.SetValue(DestenitionObject, CTypeDynamic(Item.Value, pr.PropertyType), Nothing)

                                Catch ex As Exception
                                End Try
                            End If

                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try


    End Sub

End Class
