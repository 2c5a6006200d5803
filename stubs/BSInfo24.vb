' Stand-in for the BSInfo24 licensing COM component (BSInfo24.BSInstallInfo), which reads the
' install dates of a time-based licence. This stand-in always refuses: it finds no install date
' and no valid time-based licence, whatever it is asked.
Namespace BSInfo24

    <System.Runtime.InteropServices.ProgId("BSInfo24.BSInstallInfo")>
    Public Class BSInstallInfo

        ''' <summary>Looks for the hidden install record of sVersion; none is found, so the outputs are empty.</summary>
        Public Function getHiddenInstallDate(ByRef sVersion As String, ByRef sStartDate As String, ByRef sFullName As String, ByRef sHFInstallDate As String, ByVal sToken As String) As Boolean
            sStartDate = ""
            sFullName = ""
            sHFInstallDate = ""
            Return False
        End Function

        ''' <summary>Looks for the machine-wide install date of sVersion; none is found.</summary>
        Public Function get_Reg_LM_Install_date(ByRef sStartDate As String, ByRef sVersion As String, ByRef sError As String, ByVal sToken As String) As Boolean
            sStartDate = ""
            sError = "No install date is recorded for " & sVersion & "."
            Return False
        End Function

        ''' <summary>Checks the time-based licence of sVersion; there is none, so it is never valid.</summary>
        Public Function CheckTValid(ByRef sVersion As String, ByRef lDaysInstalled As Integer, ByRef sError As String, ByVal sToken As String) As Boolean
            lDaysInstalled = 0
            sError = "No valid time-based licence is installed for " & sVersion & "."
            Return False
        End Function

    End Class

End Namespace
