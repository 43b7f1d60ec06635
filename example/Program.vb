''' <summary>
''' Runs a sample of the shared helpers once each and prints each result to the console, with no
''' input or state carried between calls.
''' </summary>
Module Program

    Sub Main()
        Console.WriteLine("Column heading: " & GlobalFunctions.FormatCamelCaseToWords("JobStartDateID"))
        Console.WriteLine("Password rating: " & Functions.RatePassword("Summer-2026").ToString())
        Console.WriteLine("Valid email: " & Functions.IsEmailAddress("ann@example.com"))
        ' 17 December 2026 is a Thursday, so this prints the preceding Monday, 2026-12-14.
        Console.WriteLine("Start of week: " & Functions.GetStartOfWeek(New Date(2026, 12, 17)).ToString("yyyy-MM-dd"))
        Console.WriteLine("Next list order: " & Functions.GetNextListOrder(23))
        Console.WriteLine("Job link: " & Functions.GetEasyBuildURL(False, 1234))
        Console.WriteLine("Key rows: " & Functions.BuildKeyList(New List(Of Integer) From {3, 5}).Rows.Count)
        Console.WriteLine(String.Format(Enums.JobListConsts.LostMessage, 250, 3))
    End Sub

End Module
