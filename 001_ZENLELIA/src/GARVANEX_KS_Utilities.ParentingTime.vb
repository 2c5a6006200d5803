Partial Module GARVANEX_KS_Utilities

    ''' <summary>
    ''' Zeroes both parents' parenting time in the workbook before another case is read, so a file
    ''' that holds none does not keep the previous case's percentages.
    ''' </summary>
    Public Sub resetParentingTimeToZero()
        Call ResetFieldInF1Book("MOMPARENTIME", "0", False)
        Call ResetFieldInF1Book("DADPARENTIME", "0", False)
    End Sub

End Module
