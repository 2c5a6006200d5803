' Stand-in for the printer. A printer is a device and is not rebuilt here: the pages handed to it are
' appended as plain text to the file named by the environment variable ZENLELIA_PRINTER_FILE
' (default <temp dir>/zenlelia-printer.txt). Each print job starts with a line "===== <title> =====",
' and each page with a line "----- page N -----".
Public Module PrinterStandIn

    Public Sub PrintPages(title As String, pages As List(Of String))
        Dim sFile As String = Environment.GetEnvironmentVariable("ZENLELIA_PRINTER_FILE")
        If String.IsNullOrEmpty(sFile) Then sFile = IO.Path.Combine(IO.Path.GetTempPath(), "zenlelia-printer.txt")
        Dim sb As New Text.StringBuilder()
        sb.AppendLine("===== " & title & " =====")
        For i As Integer = 0 To pages.Count - 1
            sb.AppendLine("----- page " & (i + 1) & " -----")
            sb.AppendLine(pages(i))
        Next
        IO.File.AppendAllText(sFile, sb.ToString())
    End Sub

End Module
