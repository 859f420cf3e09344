''' <summary>
''' Checks the settings dialog that the main window opens. One test checks that it shows the saved
''' settings, another that Schliessen saves them and applies them to the main window, and a third
''' that Hilfe names the shipped manual. Ui.Run resets the settings before each body and closes all
''' open forms afterwards, so each test starts from the default settings.
''' </summary>
Public Class ConfigTests

    <Fact>
    Public Sub KonfigurationShowsSavedSettings()
        Ui.Run(Sub()
                   Index_Assistent.My.Settings.Ueberschrift3 = "Bearbeiter"
                   Index_Assistent.My.Settings.Index2 = 20
                   Index_Assistent.My.Settings.Text4 = 30
                   Index_Assistent.My.Settings.MaxLines = 2
                   Index_Assistent.My.Settings.Kurzzeichen = "XY"
                   Index_Assistent.My.Settings.insert_order = False
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   main.btnConfig.PerformClick()
                   Dim config = Index_Assistent.My.Forms.Config
                   Assert.True(config.Visible)
                   Assert.Equal("Bearbeiter", config.txtÜberschrift3.Text)
                   Assert.Equal("Bearbeiter", config.Überschrift3.Text)
                   Assert.Equal(20D, config.Index2.Value)
                   Assert.Equal(30D, config.Change4.Value)
                   Assert.Equal(2D, config.iMaxRows.Value)
                   Assert.Equal("XY", config.txtKurz.Text)
                   Assert.False(config.bInsertOrder.Checked)

                   ' Closing disposes the default instance, so the next click opens a new dialog;
                   ' for a saved MaxLines of 5 that dialog is expected to show 4.
                   config.Close()
                   Index_Assistent.My.Settings.MaxLines = 5
                   main.btnConfig.PerformClick()
                   Assert.Equal(4D, Index_Assistent.My.Forms.Config.iMaxRows.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub SchliessenSavesAndUpdatesMainWindow()
        Ui.Run(Sub()
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   main.btnConfig.PerformClick()
                   Dim config = Index_Assistent.My.Forms.Config
                   config.txtÜberschrift2.Text = "Geprüft"
                   config.Datum3.Value = 31
                   config.Change1.Value = 5
                   config.txtKurz.Text = "CD"
                   config.bInsertOrder.Checked = False
                   config.Schliessen.PerformClick()
                   ' Schliessen is expected to save and dispose the dialog, and the asserts that
                   ' follow read back the values it passed to the main window.
                   Assert.True(config.IsDisposed)

                   Assert.Equal("Geprüft", main.lblÜberschrift2.Text)
                   Assert.Equal("Geprüft", main.lstView.Columns(1).Text)
                   Assert.Equal("CD", main.strName.Text)
                   ' The asserts expect Datum3 at iIndex(2, 1) and Change1 at iIndex(0, 3), while
                   ' iIndex(0, 0), which was not changed here, holds 6.
                   Assert.Equal(31, main.iIndex(2, 1))
                   Assert.Equal(5, main.iIndex(0, 3))
                   Assert.Equal(6, main.iIndex(0, 0))
                   Assert.False(main.bSortOrder)

                   ' Rereads the saved file, as a restart does.
                   Index_Assistent.My.Settings.Reload()
                   Assert.Equal("Geprüft", Index_Assistent.My.Settings.Ueberschrift2)
                   Assert.Equal(31, Index_Assistent.My.Settings.Datum3)
                   Assert.Equal("CD", Index_Assistent.My.Settings.Kurzzeichen)
                   Assert.False(Index_Assistent.My.Settings.insert_order)
               End Sub)
    End Sub

    <Fact>
    Public Sub HilfeNamesShippedPdf()
        Ui.Run(Sub()
                   Dim main = Index_Assistent.My.Forms.dordanor_Index
                   main.Show()
                   Dim text = Ui.Answer(Sub() main.btnHelp.PerformClick())
                   ' The path is built with a backslash as on Windows; reading it swaps these for
                   ' slashes so that it also opens under Mono, and the "%PDF" check confirms a
                   ' real PDF is there.
                   Dim docpath = Index_Assistent.My.Application.Info.DirectoryPath & "\Doku\Index Assistent.pdf"
                   Assert.EndsWith(docpath, text)
                   Dim pdf = IO.File.ReadAllText(docpath.Replace("\", "/"))
                   Assert.StartsWith("%PDF", pdf)
               End Sub)
    End Sub

End Class
