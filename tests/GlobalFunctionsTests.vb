Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Public Class GlobalFunctionsTests

    ' GetCamelCasePropertyName is Protected, so its callers are subclasses like this one.
    Private Class PropertyNameCaller
        Inherits GlobalFunctions

        ''' <summary>
        ''' Passes the lambda straight to the protected helper so the test can check the words it
        ''' builds from the selected member's name.
        ''' </summary>
        Public Function NameInWords(Of TModel, TProperty)(selector As System.Linq.Expressions.Expression(Of Func(Of TModel, TProperty))) As String
            Return GetCamelCasePropertyName(selector)
        End Function
    End Class

    <Fact>
    Public Sub GetExceptionDetailAppendsEachInnerMessageInOrder()
        ' Three nested exceptions: the outer message comes first, then each inner one in turn,
        ' each wrapped as Inner (...) and separated by spaces.
        Dim ex As New Exception("A", New InvalidOperationException("B", New ArgumentException("C")))

        Assert.Equal("A Inner (B) Inner (C)", GlobalFunctions.GetExceptionDetail(ex))
        Assert.Equal("", GlobalFunctions.GetExceptionDetail(Nothing))
    End Sub

    <Theory>
    <InlineData("JobStartDate", "Job Start Date")>
    <InlineData("HTMLPage", "HTML Page")>
    <InlineData("DocumentID", "Document")>
    <InlineData("ID", "")>
    <InlineData("", "")>
    Public Sub FormatCamelCaseToWordsSplitsBeforeCapitalsAndStripsID(value As String, expected As String)
        Assert.Equal(expected, GlobalFunctions.FormatCamelCaseToWords(value))
    End Sub

    <Fact>
    Public Sub GetCamelCasePropertyNameTakesOnlyAPlainMemberAccess()
        Dim caller As New PropertyNameCaller()

        Assert.Equal("Stack Trace", caller.NameInWords(Function(e As Exception) e.StackTrace))
        ' Length + 1 is arithmetic, not a bare member access, so an InvalidCastException is
        ' expected instead of a name.
        Assert.Throws(Of InvalidCastException)(Function() caller.NameInWords(Function(s As String) s.Length + 1))
    End Sub

    <Fact>
    Public Sub ConvertTimestampToAnotherTimezoneConvertsOrKeepsTheInputForABlankID()
        Dim utc As New Date(2026, 1, 15, 0, 0, 0, DateTimeKind.Utc)

        ' A whitespace-only zone ID returns the timestamp unchanged instead of looking up a zone.
        Assert.Equal(utc, GlobalFunctions.ConvertTimestampToAnotherTimezone(utc, " "))
        ' Hobart is on daylight saving time (UTC+11) in January.
        Assert.Equal(New Date(2026, 1, 15, 11, 0, 0), GlobalFunctions.ConvertTimestampToAnotherTimezone(utc, "Australia/Hobart"))
        ' An unknown ID surfaces the lookup exception rather than falling back to the input.
        Assert.Throws(Of TimeZoneNotFoundException)(Function() GlobalFunctions.ConvertTimestampToAnotherTimezone(utc, "Nowhere/Not_A_Zone"))
    End Sub

    <Fact>
    Public Sub ExceptionsSurviveSerialization()
        Dim inner As New Exception("inner")

        For Each original As Exception In {New EasyLinkBadRequestException("bad request", inner), New EasyLinkIllegalDataAccessException("illegal access", inner)}
            Dim formatter As New BinaryFormatter()
            Using stream As New MemoryStream()
                formatter.Serialize(stream, original)
                ' The stream must be rewound after writing, otherwise deserialization would start
                ' reading at its end.
                stream.Position = 0
                Dim copy = CType(formatter.Deserialize(stream), Exception)

                ' The round trip must keep the concrete type, the message and the inner
                ' exception's message.
                Assert.IsType(original.GetType(), copy)
                Assert.Equal(original.Message, copy.Message)
                Assert.Equal("inner", copy.InnerException.Message)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MessageTemplatesFormatAsDocumented()
        ' LostMessage puts the amount in {0} and the count in {1}, so (250, 3) reads as 3 Jobs
        ' with an Amount of $250.
        Assert.Equal("3 Jobs have been moved to Completed with an Amount of $250", String.Format(Enums.JobListConsts.LostMessage, 250, 3))
        Assert.Equal("ETA Changed From 10:00 To 11:30", String.Format(Enums.VendorAuditNote, "ETA", "10:00", "11:30"))
        Assert.Equal("Changed Price from 100 to 120 by acceptance of quote",
                     String.Format(Enums.ScheduledJobConsts.NoteDataChange, "Price", "100", "120", Enums.ScheduledJobConsts.NoteQuoteAcceptedSuffix))
        ' The SMS template joins its five parts with CRLF line breaks, adding a full stop after
        ' the second and Job No before the fourth.
        Assert.Equal("A" & vbCrLf & "B." & vbCrLf & "C - Job No D" & vbCrLf & "E", String.Format(Enums.SMSConsts.Notification, "A", "B", "C", "D", "E"))
    End Sub

End Class
