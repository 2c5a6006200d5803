Imports System.IO

''' <summary>
''' The start: Main finds the rules workbook beside the program, shows it in the window and opens
''' Default.KS8 from the folder in the Def_file_locs setting.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainBringsUpTheWindowWithTheWorkbookAndTheDefaultsFile()
        Ui.StartProgram()
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "ks24-defaults-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sFolder)
        File.WriteAllText(Path.Combine(sFolder, "Default.KS8"),
                          File.ReadAllText(Path.Combine(Ui.AppDir, "Default.KS8")) & """PETITIONER"",""Jane Roe""" & vbCrLf)
        SaveSetting("KS24", "Preferences", "Def_file_locs", sFolder & "/")
        Try
            Ui.Restart()
            Ui.Run(Sub()
                       Dim win = Global.ZENLELIA.My.MyProject.Forms.FrmMainWin99
                       Assert.True(win.Visible AndAlso win.Enabled)
                       Assert.Equal("KS24 Child Support Worksheet", F1Book1.Title)
                       Assert.Equal("Jane Roe", win.PETITIONER.Text)
                       win.DisplayF1Book.Selection = "PETITIONER"
                       Assert.Equal("Jane Roe", win.DisplayF1Book.CtlText)
                   End Sub)
        Finally
            SaveSetting("KS24", "Preferences", "Def_file_locs", Ui.AppDir)
        End Try
    End Sub
End Class
