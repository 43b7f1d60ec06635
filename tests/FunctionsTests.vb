Imports System.Data.Objects

Public Class FunctionsTests

    <Fact>
    Public Sub QuotingDoublesEmbeddedQuotesAndHandlesEmptyInputByFlag()
        ' Blank input becomes the unquoted SQL word NULL unless the second argument is False,
        ' which gives an empty quoted literal instead.
        Assert.Equal("'O''Brien'", Functions.SafeStr("O'Brien"))
        Assert.Equal("NULL", Functions.SafeStr(""))
        Assert.Equal("''", Functions.SafeStr("", False))

        ' This variant works the other way round: empty text stays an empty literal, and only
        ' Nothing with the flag set yields NULL.
        Assert.Equal("'O''Brien'", Functions.EscapeAndSurroundInSingleQuotes("O'Brien"))
        Assert.Equal("''", Functions.EscapeAndSurroundInSingleQuotes(""))
        Assert.Equal("NULL", Functions.EscapeAndSurroundInSingleQuotes(Nothing, True))
    End Sub

    <Fact>
    Public Sub KeyListsHoldOneAcceptedRowAnItem()
        ' The duplicate 3 is deliberate: rows keep input order and repeats, one row per item, and
        ' come back already accepted rather than Added.
        Dim keys = Functions.BuildKeyList(New List(Of Integer) From {3, 5, 3})
        Assert.Equal(GetType(Integer), keys.Columns("ID").DataType)
        Assert.Equal({3, 5, 3}, keys.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ID"))))
        Assert.All(keys.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(DataRowState.Unchanged, r.RowState))

        Dim foreignKeys = Functions.BuildForeignKeyList(New Dictionary(Of Integer, Integer) From {{1, 10}, {2, 10}})
        Assert.Equal(GetType(Integer), foreignKeys.Columns("ForeignID").DataType)
        Assert.Equal({"1:10", "2:10"}, foreignKeys.Rows.Cast(Of DataRow).Select(Function(r) r("ID") & ":" & r("ForeignID")))
        ' GetChanges returning Nothing means every row is accepted, so no pending change is left
        ' for the caller to save.
        Assert.Null(foreignKeys.GetChanges())

        Dim empty = Functions.BuildForeignKeyList(Nothing)
        Assert.Equal(2, empty.Columns.Count)
        Assert.Equal(0, empty.Rows.Count)
        Assert.Equal(0, Functions.BuildKeyList(Nothing).Rows.Count)
    End Sub

    ''' <summary>
    ''' Each case lengthens the password or mixes in another kind of character, and the expected
    ''' rating climbs one level per case.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, Enums.PasswordStrength.ReallyAwful)>
    <InlineData("abc", Enums.PasswordStrength.ReallyAwful)>
    <InlineData("abcd", Enums.PasswordStrength.Bad)>
    <InlineData("aaaa-", Enums.PasswordStrength.GettingThere)>
    <InlineData("abcdefgh1", Enums.PasswordStrength.OK)>
    <InlineData("Abcdefghijklm1!", Enums.PasswordStrength.AsGoodAsItGets)>
    Public Sub RatePasswordAddsOneForEachRuleMet(password As String, expected As Enums.PasswordStrength)
        Assert.Equal(expected, Functions.RatePassword(password))
    End Sub

    <Theory>
    <InlineData("ann@example.com", True)>
    <InlineData("not an address", False)>
    <InlineData(Nothing, False)>
    Public Sub IsEmailAddressAcceptsOnlyAParsableAddress(emailAddress As String, expected As Boolean)
        Assert.Equal(expected, Functions.IsEmailAddress(emailAddress))
    End Sub

    <Fact>
    Public Sub FormatTimespanShowsTheSpanThroughADateFormat()
        ' 26 hours is shown through a date format, so the whole day drops out and only the 2
        ' remaining hours appear.
        Assert.Equal("02:00", Functions.FormatTimespan(TimeSpan.FromHours(26), "HH:mm"))
    End Sub

    <Theory>
    <InlineData(16, 14)>
    <InlineData(20, 14)>
    Public Sub GetStartOfWeekGoesBackToMonday(day As Integer, monday As Integer)
        Assert.Equal(New Date(2026, 12, monday, 9, 30, 0), Functions.GetStartOfWeek(New Date(2026, 12, day, 9, 30, 0)))
    End Sub

    <Fact>
    Public Sub GetNextFindsTheWeekdayAfterTheStartDate()
        Dim tuesday As New Date(2026, 12, 15)

        Assert.Equal(New Date(2026, 12, 18), Functions.GetNext(DayOfWeek.Friday, tuesday))
        ' Asking for the start date's own weekday skips to the same day a week later, not the
        ' start date itself.
        Assert.Equal(New Date(2026, 12, 22), Functions.GetNext(DayOfWeek.Tuesday, tuesday))
    End Sub

    <Fact>
    Public Sub GetEasyBuildURLPointsAtTheTestSiteOnlyWhenDebugging()
        Assert.Equal(String.Format(Enums.EasyBuildTestURL, 1234), Functions.GetEasyBuildURL(True, 1234))
        Assert.Equal(String.Format(Enums.EasyBuildJobURL, 1234), Functions.GetEasyBuildURL(False, 1234))
    End Sub

    <Theory>
    <InlineData(23, 30)>
    <InlineData(30, 40)>
    Public Sub GetNextListOrderMovesToTheNextMultipleOfTen(seedValue As Integer, expected As Integer)
        Assert.Equal(expected, Functions.GetNextListOrder(seedValue))
    End Sub

    <Fact>
    Public Sub BetweenTakesTheTextBetweenTwoMarkers()
        Assert.Equal("b", "a[b]c".Between("[", "]"))
        Assert.Equal("hi", "say 'hi' now".Between("'", "'"))
        ' Missing either marker gives an empty string rather than an exception.
        Assert.Equal("", "a[b".Between("[", "]"))
        Assert.Equal("", "ab]".Between("[", "]"))
    End Sub

    <Fact>
    Public Sub WhereInRejectsAMissingSelectorOrCollection()
        ' The query is Nothing, yet the expected ParamName shows each missing argument is reported
        ' by its own name.
        Dim query As ObjectQuery(Of String) = Nothing

        Assert.Equal("selector", Assert.Throws(Of ArgumentNullException)(Function() query.WhereIn(Of Integer)(Nothing, {1})).ParamName)
        Assert.Equal("collection", Assert.Throws(Of ArgumentNullException)(Function() query.WhereIn(Function(s) s.Length, Nothing)).ParamName)
    End Sub

End Class
