Imports System.Text.RegularExpressions

''' <summary>
''' Formatting of byte counts for the list and the file details, and the online description
''' taken from the process library page.
''' </summary>
Module modFunctions

    Public Function FormatToKb(ByVal Bytes As Long) As String
        Return Format(Bytes / 1024, "#,##0") & " KB"
    End Function

    Public Function FormatToKbMb(ByVal Bytes As Long) As String
        If Bytes < 1048576 Then
            Return FormatToKb(Bytes)
        End If
        Return Format(Bytes / 1048576, "#,##0.00") & " MB"
    End Function

    ''' <summary>
    ''' The text after the page's "Description" label up to the end of its block, without tags.
    ''' </summary>
    Public Function ExtractProcessDescFromWeb(ByVal Html As String) As String
        Dim m As Match = Regex.Match(Html, "Description\s*:?\s*(?:</[^>]+>\s*)*(.*?)</(?:td|p|div)>", RegexOptions.Singleline)
        If Not m.Success Then
            Return "No description found for this process."
        End If
        Return System.Net.WebUtility.HtmlDecode(Regex.Replace(m.Groups(1).Value, "<[^>]+>", "")).Trim
    End Function

End Module
