''' <summary>
''' Checks that the main window shows the saved settings when it starts, and that Info opens the
''' about dialog, which OK closes and disposes.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsSavedSettings()
        Ui.Run(Sub()
                   Index_Assistent.My.Settings.Kurzzeichen = "AB"
                   Index_Assistent.My.Settings.Ueberschrift4 = "Text"
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   ' Only Ueberschrift4 was changed, so heading 1 and list column 1 show their
                   ' defaults, Index and Datum.
                   Assert.Equal("Index", main.lblÜberschrift1.Text)
                   Assert.Equal("Text", main.lblÜberschrift4.Text)
                   Assert.Equal("Datum", main.lstView.Columns(1).Text)
                   Assert.Equal("Text", main.lstView.Columns(3).Text)
                   Assert.Equal("AB", main.strName.Text)
                   ' The date field is expected to hold today's date in the form CStr gives it in
                   ' the current culture.
                   Assert.Equal(CStr(Date.Today), main.strDatum.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoOpensAbout()
        Ui.Run(Sub()
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   main.btnAbout.PerformClick()
                   Dim about = Index_Assistent.My.Forms.About
                   Assert.True(about.Visible)
                   Assert.Equal("Index Assistent", about.lblTitel.Text)
                   ' The expected text is the assembly version, to which the load handler puts
                   ' "Version " in front.
                   Assert.Equal("Version 1.0.0.0", about.lblVersion.Text)
                   about.btnOK.PerformClick()
                   Assert.True(about.IsDisposed)
               End Sub)
    End Sub

End Class
