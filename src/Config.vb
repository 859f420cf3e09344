''' <summary>
''' Config is a settings form: on Load it copies the stored settings into its controls, and on the
''' close button it writes them back, refreshes dordanor_Index, saves and closes. The four heading
''' text boxes mirror each keystroke into the Überschrift controls through their TextChanged
''' handlers. The close handler reads the headings from those Überschrift controls, not from the
''' text boxes, so the mirroring must stay in place for edits to be saved.
''' </summary>
Public Class Config

    Private Sub ButtonSchliessen_Click(sender As Object, e As EventArgs) Handles Schliessen.Click

        ' Convert.ToInt32 rounds a fractional value to the nearest integer, with halves going to
        ' the even one, so 2.5 is stored as 2 and 3.5 as 4.
        My.Settings.Index1 = Convert.ToInt32(Index1.Value)
        My.Settings.Index2 = Convert.ToInt32(Index2.Value)
        My.Settings.Index3 = Convert.ToInt32(Index3.Value)
        My.Settings.Index4 = Convert.ToInt32(Index4.Value)

        My.Settings.Datum1 = Convert.ToInt32(Datum1.Value)
        My.Settings.Datum2 = Convert.ToInt32(Datum2.Value)
        My.Settings.Datum3 = Convert.ToInt32(Datum3.Value)
        My.Settings.Datum4 = Convert.ToInt32(Datum4.Value)

        My.Settings.Name1 = Convert.ToInt32(Name1.Value)
        My.Settings.Name2 = Convert.ToInt32(Name2.Value)
        My.Settings.Name3 = Convert.ToInt32(Name3.Value)
        My.Settings.Name4 = Convert.ToInt32(Name4.Value)

        My.Settings.Text1 = Convert.ToInt32(Change1.Value)
        My.Settings.Text2 = Convert.ToInt32(Change2.Value)
        My.Settings.Text3 = Convert.ToInt32(Change3.Value)
        My.Settings.Text4 = Convert.ToInt32(Change4.Value)

        ' The headings come from the mirrored Überschrift controls, which the txtÜberschrift
        ' TextChanged handlers keep equal to the text boxes.
        My.Settings.Ueberschrift1 = Überschrift1.Text
        My.Settings.Ueberschrift2 = Überschrift2.Text
        My.Settings.Ueberschrift3 = Überschrift3.Text
        My.Settings.Ueberschrift4 = Überschrift4.Text
        My.Settings.MaxLines = Convert.ToInt32(iMaxRows.Value)

        My.Settings.Kurzzeichen = txtKurz.Text
        ' The abbreviation is also pushed into dordanor_Index.strName, so that form shows the new
        ' value right away instead of waiting for load_Config.
        dordanor_Index.strName.Text = txtKurz.Text
        My.Settings.insert_order = bInsertOrder.Checked
        ' All settings are assigned before dordanor_Index.load_Config runs. Save only writes them
        ' out afterwards.
        dordanor_Index.load_Config()


        My.Settings.Save()

        Me.Close()
    End Sub

    Private Sub Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.Icon

        ' TextChanged fires only when the text really changes, so the Überschrift controls are
        ' also set directly below; that keeps them correct when a text box already holds the
        ' stored heading.
        txtÜberschrift1.Text = My.Settings.Ueberschrift1
        txtÜberschrift2.Text = My.Settings.Ueberschrift2
        txtÜberschrift3.Text = My.Settings.Ueberschrift3
        txtÜberschrift4.Text = My.Settings.Ueberschrift4

        Überschrift1.Text = My.Settings.Ueberschrift1
        Überschrift2.Text = My.Settings.Ueberschrift2
        Überschrift3.Text = My.Settings.Ueberschrift3
        Überschrift4.Text = My.Settings.Ueberschrift4

        Index1.Value = My.Settings.Index1
        Index2.Value = My.Settings.Index2
        Index3.Value = My.Settings.Index3
        Index4.Value = My.Settings.Index4

        Datum1.Value = My.Settings.Datum1
        Datum2.Value = My.Settings.Datum2
        Datum3.Value = My.Settings.Datum3
        Datum4.Value = My.Settings.Datum4

        Name1.Value = My.Settings.Name1
        Name2.Value = My.Settings.Name2
        Name3.Value = My.Settings.Name3
        Name4.Value = My.Settings.Name4

        Change1.Value = My.Settings.Text1
        Change2.Value = My.Settings.Text2
        Change3.Value = My.Settings.Text3
        Change4.Value = My.Settings.Text4

        ' A MaxLines outside 1 to 4 shows as the nearest of the two.
        iMaxRows.Value = Math.Min(Math.Max(My.Settings.MaxLines, iMaxRows.Minimum), iMaxRows.Maximum)

        txtKurz.Text = My.Settings.Kurzzeichen
        bInsertOrder.Checked = My.Settings.insert_order

    End Sub

    ''' <summary>
    ''' Copies each edit straight into Überschrift1, the control the close handler saves from.
    ''' </summary>
    Private Sub txtÜberschrift1_TextChanged(sender As Object, e As EventArgs) Handles txtÜberschrift1.TextChanged
        Überschrift1.Text = txtÜberschrift1.Text
    End Sub

    Private Sub txtÜberschrift2_TextChanged(sender As Object, e As EventArgs) Handles txtÜberschrift2.TextChanged
        Überschrift2.Text = txtÜberschrift2.Text
    End Sub

    Private Sub txtÜberschrift3_TextChanged(sender As Object, e As EventArgs) Handles txtÜberschrift3.TextChanged
        Überschrift3.Text = txtÜberschrift3.Text
    End Sub

    Private Sub txtÜberschrift4_TextChanged(sender As Object, e As EventArgs) Handles txtÜberschrift4.TextChanged
        Überschrift4.Text = txtÜberschrift4.Text
    End Sub

End Class
