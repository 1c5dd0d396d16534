Imports System.Reflection
Imports SelnoFenEnum
Namespace SelnoFenEnum
''' <summary>
''' Not inheritable, and the private constructor blocks instances, so callers use only the shared
''' methods.
''' </summary>
Public NotInheritable Class EnumHelper

    ' سازنده كلاس را خصوصي قرار داديم چون براي اين كلاس نياز به ايجاد نمونه از آن نداريم
    Private Sub New()
    End Sub

    ''' <summary>
    ''' اين متد توضيح (Description) هر مقدار از شمارشي را برمي گرداند
    ''' </summary>
    ''' <param name="value">مقدار عضو شمارشي</param>
    ''' <returns>رشته</returns>
    Public Shared Function GetDescription(value As [Enum]) As String
        ' A null value fails here, before ToString, with the parameter name in the exception.
        If value Is Nothing Then Throw New ArgumentNullException("value")

        ' The value must be a named member of its enum, because GetField looks up this name. The
        ' name is also the result when no description is attached.
        Dim desc As String = value.ToString()
        Dim fieldInfo As FieldInfo = value.[GetType]().GetField(desc)
        ' False means only attributes declared on this field are read, not inherited ones.
        Dim attributes As EnumDescriptionAttribute() = DirectCast(fieldInfo.GetCustomAttributes(GetType(EnumDescriptionAttribute), False), EnumDescriptionAttribute())

        ' Only the first description is used. Color.Red gets its Persian text, while
        ' MW_ActiveValue.Active has none and returns "Active".
        If attributes IsNot Nothing AndAlso attributes.Length > 0 Then desc = attributes(0).Description
        Return desc
    End Function

    ''' <summary>
    ''' اين متد مقادير داخل شمارش را را به همراه توضيحات هر عضو برمي گرداند
    ''' </summary>
    ''' <param name="type">نوع شمارشي</param>
    ''' <returns>ليستي از جفت هاي كليد-مقدار (شماره، توضيح)</returns>
    Public Shared Function ToList(type As Type) As IList
        ' A null type fails here, before Enum.GetValues is called.
        If type Is Nothing Then Throw New ArgumentNullException("type")

        Dim list As New ArrayList()
        ' GetValues throws ArgumentException for a non-enum type and returns members sorted by
        ' value.
        Dim enumValues As Array = [Enum].GetValues(type)

        ' Each element is a boxed enum member, so it binds to [Enum] and can go to GetDescription.
        For Each value As [Enum] In enumValues
            ' The key is the enum member itself, not its number. Callers cast it to get the
            ' integer.
            list.Add(New KeyValuePair(Of [Enum], String)(value, GetDescription(value)))
        Next

        ' The result is an untyped ArrayList, and an enum with no members gives an empty list.
        Return list
    End Function
End Class
End Namespace
