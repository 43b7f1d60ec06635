Imports System.Text
Imports System.Data.Objects
Imports System.Net.Mail
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions

Public Class GlobalFunctions

    Public Shared Function GetExceptionDetail(ex As Exception) As String

        If ex IsNot Nothing Then
            Dim strMessage As String = ex.Message

            ' Looping through the inner exceptions

            Dim curException As Exception = ex

            Do Until curException.InnerException Is Nothing

                ' Each level is appended in order, so A wrapping B wrapping C gives "A Inner (B)
                ' Inner (C)".
                strMessage &= " Inner (" & curException.InnerException.Message & ")"

                curException = curException.InnerException
            Loop

            ' Now it contains main Ex+All inner

            Return strMessage
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Formats the string so that it is printer friendly "DocumentID" becomes "Document ID"
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FormatCamelCaseToWords(value As String) As String

        If String.IsNullOrEmpty(value) Then
            Return String.Empty
        End If

        '' If we have a property name that ends with "ID" we need to strip that off
        If Right(value, 2) = "ID" Then

            value = Left(value, value.Length - 2)

            If value.Length = 0 Then
                Return String.Empty
            End If

        End If

        Dim sb As New StringBuilder(value.Length * 2)
        sb.Append(value.Chars(0))
        For i As Integer = 1 To value.Length - 1
            ' A space goes only before a capital that is followed by a lowercase letter, so
            ' capital runs stay together. "HTMLPage" becomes "HTML Page" and "JobStartDate"
            ' becomes "Job Start Date".
            If Char.IsUpper(value.Chars(i)) AndAlso value.Chars(i - 1) <> " " _
               AndAlso i + 1 <= value.Length - 1 AndAlso Not Char.IsUpper(value.Chars(i + 1)) Then

                sb.Append(" ")
            End If
            sb.Append(value.Chars(i))
        Next
        Return sb.ToString()
    End Function

    Protected Function GetCamelCasePropertyName(Of TModel, TProperty)(ByVal [property] As System.Linq.Expressions.Expression(Of Func(Of TModel, TProperty))) As String

        ' The lambda body must be a plain member access such as x => x.Name. Any other expression
        ' makes this cast throw InvalidCastException.
        Dim body As System.Linq.Expressions.MemberExpression = CType([property].Body, System.Linq.Expressions.MemberExpression)

        Return FormatCamelCaseToWords(body.Member.Name)

    End Function


    ''' <summary>
    ''' Return a date converted from localTimeStamp to timeZoneID. Return the original localTimeStamp if timeZoneID is invalid
    ''' </summary>
    ''' <param name="localTimeStamp"></param>
    ''' <param name="timeZoneID">Microsoft Windows ID of the time zone e.g. "Tasmania Standard Time". </param>
    ''' <returns></returns>
    Public Shared Function ConvertTimestampToAnotherTimezone(localTimeStamp As Date, timeZoneID As String) As Date

        ' Only a blank ID returns the input unchanged.
        If String.IsNullOrWhiteSpace(timeZoneID) Then

            Return localTimeStamp
        End If

        '' You can find your time zone ID if you have Windows XP by clicking on:

        'Start Menu » Control Panel » Date and Time Properties » Tab:Time Zone » Drop Down Menu(list all the cities)
        'You can select any city from the drop down menu to list their time zone ID

        Dim targetTimeZone As System.TimeZoneInfo = TimeZoneInfo.FindSystemTimeZoneById(timeZoneID)

        ' ConvertTime takes the source zone from localTimeStamp.Kind, so Unspecified and Local
        ' values are read as the server's local time.
        Return TimeZoneInfo.ConvertTime(localTimeStamp, targetTimeZone)

    End Function
End Class

<Serializable()>
Public Class EasyLinkBadRequestException
    Inherits Exception
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(message As [String])
        MyBase.New(message)
    End Sub
    Public Sub New(message As [String], innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class

<Serializable()>
Public Class EasyLinkIllegalDataAccessException
    Inherits Exception
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(message As [String])
        MyBase.New(message)
    End Sub
    Public Sub New(message As [String], innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class


Public Class Functions
    <Obsolete("Do not use this function anymore. It is stupid. If you're worried about injection, etc. deal with it properly!")>
    Shared Function SafeStr(ByVal [field] As String, Optional ByVal returnNull As Boolean = True) As Object
        If [field] = "" And returnNull Then
            Return "NULL"
        Else
            Return "'" + Replace([field], "'", "''") + "'"
        End If
    End Function

    Shared Function EscapeAndSurroundInSingleQuotes([data] As String, Optional ByVal returnNullInWords As Boolean = False) As String

        If String.IsNullOrEmpty([data]) And returnNullInWords Then

            Return "NULL"
        End If

        ' Embedded quotes are doubled, so O'Brien becomes 'O''Brien'.
        Return "'" + Replace([data], "'", "''") + "'"

    End Function

    Shared Function CreateKeyList() As DataTable

        Dim dtTable As New DataTable
        Dim dcColumn As DataColumn

        dcColumn = New DataColumn("ID", Type.GetType("System.Int32"))
        dtTable.Columns.Add(dcColumn)

        Return dtTable

    End Function

    Shared Function BuildKeyList(items As List(Of Integer)) As DataTable

        Dim dtTable As DataTable = CreateKeyList()
        Dim drRow As DataRow

        ' A null list still returns the table with its ID column and no rows. Duplicate values
        ' become duplicate rows.
        If items IsNot Nothing Then

            For Each item As Integer In items

                drRow = dtTable.NewRow

                drRow("ID") = item

                dtTable.Rows.Add(drRow)

            Next

            ' This marks the added rows Unchanged, so the table holds no pending inserts.
            dtTable.AcceptChanges()

        End If

        Return dtTable

    End Function

    Shared Function CreateForeignKeyList() As DataTable

        Dim dtTable As New DataTable
        Dim dcColumn As DataColumn

        dcColumn = New DataColumn("ID", Type.GetType("System.Int32"))
        dtTable.Columns.Add(dcColumn)

        dcColumn = New DataColumn("ForeignID", Type.GetType("System.Int32"))
        dtTable.Columns.Add(dcColumn)

        Return dtTable

    End Function

    Shared Function BuildForeignKeyList(items As Dictionary(Of Integer, Integer)) As DataTable

        Dim dtTable As DataTable = CreateForeignKeyList()
        Dim drRow As DataRow

        If items IsNot Nothing Then

            ' Dictionary keys are unique, so the ID column never repeats here. ForeignID values
            ' may repeat.
            For Each item As KeyValuePair(Of Integer, Integer) In items

                drRow = dtTable.NewRow

                drRow("ID") = item.Key
                drRow("ForeignID") = item.Value

                dtTable.Rows.Add(drRow)

            Next

            dtTable.AcceptChanges()

        End If

        Return dtTable

    End Function


    Shared Function RatePassword(password As String) As Enums.PasswordStrength

        ' Each test adds 1 to a base of 1, so the rating runs from 1 to 6. "abcdefgh1" scores 1 +
        ' 1 (length 8) + 1 (digit) = 3.
        Dim rating = 1

        If String.IsNullOrWhiteSpace(password) Then

            Return Enums.PasswordStrength.ReallyAwful
        End If
        ' Don't need regex to check for password length 
        If password.Length < 4 Then
            Return Enums.PasswordStrength.ReallyAwful
        End If

        If password.Length >= 8 Then
            rating += 1
        End If
        If password.Length >= 15 Then
            rating += 1
        End If

        If Regex.IsMatch(password, "\d+", RegexOptions.ECMAScript) Then
            rating += 1
        End If
        If (Regex.IsMatch(password, "[a-z]", RegexOptions.ECMAScript) AndAlso Regex.IsMatch(password, "[A-Z]", RegexOptions.ECMAScript)) Then
            rating += 1
        End If
        If Regex.IsMatch(password, "[!,@,#,$,%,^,&,*,?,_,~,\-,£,(,)]", RegexOptions.ECMAScript) Then
            rating += 1
        End If

        Return CType(rating, Enums.PasswordStrength)
    End Function


    Shared Function IsEmailAddress(emailAddress As String) As Boolean

        Dim returnValue = False

        ' Trim of Nothing gives an empty string, so null and blank input return False without
        ' parsing.
        If Trim(emailAddress) <> String.Empty Then

            Try
                Dim emailChecked As New MailAddress(emailAddress)
                returnValue = True ' did not throw exception
            Catch ex As FormatException

                returnValue = False ' threw exception, the email format is invalid

            End Try

        End If

        Return returnValue

    End Function
    ''' <summary>
    ''' The TimeSpan is added to DateTime.MinValue, so the format sees a date, not a duration. 26
    ''' hours with "HH:mm" gives "02:00", and a "dd" part shows days + 1. A negative TimeSpan throws
    ''' before it reaches MinValue.
    ''' </summary>
    Shared Function FormatTimespan(ts As TimeSpan, format As String) As String

        Dim dt As DateTime = DateTime.MinValue
        dt = dt.Add(ts)

        Return dt.ToString(format)

    End Function

    Shared Function GetStartOfWeek(now As DateTime) As DateTime

        ''Everyone seems to have a different setup for First Day of Week. We'll use Sunday for fun, even though we end up with off by 1 error.
        ''We don't care what the UI displays and what day folks consider the First Day Of The Week (eg Monday, in Australia).
        ''The Calc Logic uses Sunday ~~ 0

        If now.DayOfWeek <> DayOfWeek.Sunday Then

            Dim iDayOfWeek As Integer = (CInt(now.DayOfWeek) - 1)

            Return now.AddDays(-iDayOfWeek)

        Else
            Return now.AddDays(-6)

        End If

    End Function

    Shared Function GetNext(d As DayOfWeek, Optional StartDate As Date = Nothing) As Date
        ' Nothing here is Date.MinValue, so passing MinValue explicitly also starts from Date.Now.
        If StartDate = Nothing Then StartDate = Date.Now
        ' The search starts at tomorrow, so the same weekday as StartDate returns a date a week
        ' later. Seven consecutive days cover every weekday, so the loop always returns.
        For i = 1 To 7
            If StartDate.AddDays(i).DayOfWeek = d Then
                Return StartDate.AddDays(i)
            End If
        Next
        Return StartDate
    End Function


    Shared Function GetEasyBuildURL(debugging As Boolean, easyBuildJobID As Integer) As String

        If debugging Then
            Return String.Format("http://easybuildtest.example/Job/JobDetails.aspx?ID={0}", easyBuildJobID)

        Else
            Return String.Format("http://easybuild.example/Job/JobDetails.aspx?ID={0}", easyBuildJobID)

        End If

    End Function

    ''' <summary>
    ''' This rounds up to the next multiple of 10 and always moves forward. 23 gives 30, while 30
    ''' gives 40.
    ''' </summary>
    Shared Function GetNextListOrder(seedValue As Integer) As Integer


        Dim listOrder As Integer = 0

        Dim remainder As Integer = seedValue Mod 10

        If remainder = 0 Then

            listOrder = seedValue + 10

        Else

            remainder = 10 - remainder


            listOrder = seedValue + remainder

        End If


        '' get reminder mod 10,
        '' take at off 10 and use the remainder as the list order

        Return listOrder
    End Function

End Class

<Obsolete("Don't put extention methods here. Put them in EasyLinkBusiness.Utilities.ExtensionMethods")>
Public Module Extensions

    <Obsolete("Do not use. Use supported LINQ to Entities lambdas instead")>
    <Runtime.CompilerServices.Extension()>
    Public Function WhereIn(Of TEntity, Tvalue)(ByVal query As ObjectQuery(Of TEntity), ByVal selector As Expressions.Expression(Of Func(Of TEntity, Tvalue)), ByVal collection As IEnumerable(Of Tvalue)) As IQueryable(Of TEntity)
        'http://stackoverflow.com/questions/1279233/how-to-create-a-dynamic-where-in-clause-in-linq-to-entities-efficiently

        If selector Is Nothing Then Throw New ArgumentNullException("selector")
        If collection Is Nothing Then Throw New ArgumentNullException("collection")

        If Not collection.Any Then

            '' If we have no items to look for, just return the empty query. No need to run through the possibly huge query.
            Return query.Where(Function(t) False)
        End If

        ' The selector's own parameter is reused so the body built below binds to the same lambda
        ' argument.
        Dim p As Expressions.ParameterExpression = selector.Parameters.Single

        Dim equals = collection.Select(Function(value) CType(
                                           Expressions.Expression.Equal(selector.Body, Expressions.Expression.Constant(value, GetType(Tvalue))), Expressions.Expression))

        ' For values {3, 5} this builds (selector = 3) Or (selector = 5), one equality per value.
        Dim body = equals.Aggregate(Function(accumulate, equal) Expressions.Expression.Or(accumulate, equal))
        Return query.Where(Expressions.Expression.Lambda(Of Func(Of TEntity, Boolean))(body, p))

    End Function


    <System.Runtime.CompilerServices.Extension()>
    Public Function Between(source As String, findFrom As String, findTo As String) As String

        Dim rtnValue As String = String.Empty

        Dim posFrom As Integer = source.IndexOf(findFrom)
        If posFrom >= 0 Then

            Dim posTo As Integer = source.IndexOf(findTo, posFrom + findFrom.Length)
            If posTo >= 0 Then
                ' "a[b]c".Between("[", "]") gives "b". If either marker is missing, the result is
                ' empty.
                rtnValue = source.Substring(posFrom + findFrom.Length, posTo - posFrom - findFrom.Length)
            End If

        End If

        Return rtnValue

    End Function


End Module
