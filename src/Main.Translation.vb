' Applies a language XML file to the main form's visible text. Load_Translation reads one set of
' named elements from the file and copies each element's text into buttons, labels, list columns,
' menu items and the string arrays Back_Strs, Res_Strs, Days and DLGS, which hold message text
' such as the DLGS(13) shown below. A failed load is retried through a label and a failure
' counter. The same form also opens the context menu, deletes the scheduled backup task and shows
' the About dialog.
Imports System.Xml
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Tries the requested language first, then English. After a second failure it closes the form.
    ''' </summary>
    Private Sub Load_Translation(ByVal Language)
        ' Counts caught failures across the GoTo retries. With French requested and broken, the
        ' first failure sets it to 1 and switches to English; if English also fails it reaches 2,
        ' and the next pass stops with the fatal message.
        Dim Failed_Loads As Integer = 0

RETRY:
        Try
            ' Checked before any loading, so the retry after the second failure goes straight to
            ' the fatal message.
            If Failed_Loads = 2 Then
                KryptonMessageBox.Show("Fatal error while loading language file (" & Language & ")", "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' An empty or missing name loads English directly and does not count as a failure.
            If Language = "" Or Language Is Nothing Then Language = "English"

            Dim langXML As String = Application.StartupPath & "\Languages\" & Language & ".xml"
            ' The file is Languages\<name>.xml under the startup folder. A missing file or
            ' malformed XML throws and lands in the Catch.
            xmlDoc.Load(langXML)

            Dim xNode As XmlNode

            ' If no node matches this path, the loop body never runs and the load still counts as
            ' a success with nothing changed.
            For Each xNode In xmlDoc.SelectNodes("MzUltimateTools/MzRegistryBackup")


                ' Each lookup returns Nothing for an absent element, so reading InnerText throws
                ' and sends the whole load to the fallback. Every element named below must exist
                ' in the file.
                BackupButton.Text = xNode("bckb").InnerText
                RestoreButton.Text = xNode("rstb").InnerText
                ScheduleButton.Text = xNode("schb").InnerText
                KryptonLinkLabel1.Text = xNode("about").InnerText

                KryptonRadioButton1.Text = xNode("chb").InnerText
                KryptonRadioButton2.Text = xNode("ccb").InnerText
                KryptonLabel4.Text = xNode("dsc").InnerText
                KryptonLabel9.Text = xNode("bckl").InnerText
                KryptonButton4.Text = xNode("crbn").InnerText
                ' The ListViewColumn enum at the end of the file supplies these column indexes.
                LV.Columns(ListViewColumn.Name).Text = xNode("col0").InnerText
                LV.Columns(ListViewColumn.Path).Text = xNode("col1").InnerText
                LV.Columns(ListViewColumn.Size).Text = xNode("col2").InnerText
                ' These arrays are filled from index 1 upward, and index 0 is never assigned here.
                Back_Strs(1) = xNode("cbvp").InnerText
                Back_Strs(3) = xNode("bup").InnerText
                Back_Strs(4) = xNode("crep").InnerText
                Back_Strs(5) = xNode("crbd").InnerText
                Back_Strs(6) = xNode("crbp").InnerText
                KryptonLabel7.Text = xNode("totp").InnerText
                Back_Strs(2) = xNode("cbvs").InnerText
                Res_Strs(1) = xNode("rspw").InnerText
                Res_Strs(3) = xNode("ring").InnerText
                Res_Strs(4) = xNode("curr").InnerText
                Res_Strs(2) = xNode("rspw").InnerText
                RestorePanel.ValuesPrimary.Heading = xNode("rreg").InnerText
                KryptonLabel3.Text = xNode("rpf").InnerText
                KryptonButton6.Text = xNode("brbk").InnerText
                KryptonButton5.Text = xNode("dlts").InnerText
                KryptonButton7.Text = xNode("brn").InnerText
                ' The fourth column reuses the "col2" text that also labels the size column of LV.
                ListView1.Columns(0).Text = xNode("bckd").InnerText
                ListView1.Columns(1).Text = xNode("dtcr").InnerText
                ListView1.Columns(2).Text = xNode("path").InnerText
                ListView1.Columns(3).Text = xNode("col2").InnerText
                SchedulePanel.ValuesPrimary.Heading = xNode("srbk").InnerText
                GroupBox1.Text = xNode("grp1").InnerText
                GroupBox2.Text = xNode("grp2").InnerText
                GroupBox4.Text = xNode("grp3").InnerText
                KryptonButton3.Text = xNode("expr").InnerText
                KryptonButton2.Text = xNode("crts").InnerText
                KryptonButton8.Text = xNode("rems").InnerText
                KryptonRadioButton3.Text = xNode("opt1").InnerText
                KryptonRadioButton4.Text = xNode("opt2").InnerText
                KryptonRadioButton5.Text = xNode("opt3").InnerText
                KryptonRadioButton6.Text = xNode("opt4").InnerText
                KryptonRadioButton7.Text = xNode("opt5").InnerText
                KryptonLabel12.Text = xNode("scnd").InnerText
                KryptonLabel13.Text = xNode("selt").InnerText
                KryptonLabel14.Text = xNode("stdo").InnerText
                KryptonLabel15.Text = xNode("seld").InnerText
                KryptonLabel11.Text = xNode("bloc").InnerText

                Days(1) = xNode("d1").InnerText
                Days(2) = xNode("d2").InnerText
                Days(3) = xNode("d3").InnerText
                Days(4) = xNode("d4").InnerText
                Days(5) = xNode("d5").InnerText
                Days(6) = xNode("d6").InnerText
                Days(7) = xNode("d7").InnerText

                DLGS(1) = xNode("dlg1").InnerText
                DLGS(2) = xNode("dlg2").InnerText
                DLGS(3) = xNode("dlg3").InnerText
                DLGS(4) = xNode("dlg4").InnerText
                DLGS(5) = xNode("dlg5").InnerText
                DLGS(6) = xNode("dlg6").InnerText
                DLGS(7) = xNode("dlg7").InnerText
                DLGS(8) = xNode("dlg8").InnerText
                DLGS(9) = xNode("dlg9").InnerText
                DLGS(10) = xNode("dlg10").InnerText
                DLGS(11) = xNode("dlg11").InnerText
                DLGS(12) = xNode("dlg12").InnerText
                DLGS(13) = xNode("dlg13").InnerText
                DLGS(14) = xNode("dlg14").InnerText
                DLGS(15) = xNode("dlg15").InnerText


                ' Clearing first stops a reload of the language from appending a second set of day
                ' names.
                weeklypick.Items.Clear()

                ' Days(1) becomes item 0, so each list index is one less than its Days index.
                weeklypick.Items.Add(Days(1))
                weeklypick.Items.Add(Days(2))
                weeklypick.Items.Add(Days(3))
                weeklypick.Items.Add(Days(4))
                weeklypick.Items.Add(Days(5))
                weeklypick.Items.Add(Days(6))
                weeklypick.Items.Add(Days(7))

                ' Every load resets the picker to the first day.
                weeklypick.SelectedIndex = 0

                LanguageToolStripMenuItem.Text = xNode("lng").InnerText
                ThemeToolStripMenuItem.Text = xNode("thm").InnerText
                CheckForUpdatesToolStripMenuItem.Text = xNode("upd").InnerText
                AboutToolStripMenuItem.Text = xNode("about").InnerText
                ExitToolStripMenuItem.Text = xNode("exit").InnerText


            Next xNode


        Catch
            ' Only the first failure shows this notice. A failure of the English file itself goes
            ' to the fatal message without it.
            If Failed_Loads = 0 Then
                KryptonMessageBox.Show("An error has occurred, while loading the language file. The default language file (English) will be loaded.", "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Language = "English"
            Failed_Loads = Failed_Loads + 1
            ' Jumps back into the Try, where the counter check runs before the next load.
            GoTo RETRY
        End Try

    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' Shows the menu at the button's top-left corner, offset (0, 0) relative to the button.
        ContextMenuStrip1.Show(KryptonButton1, 0, 0)

    End Sub

    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        Try
            ' Runs schtasks hidden and waits for it to exit. /f deletes the task without a
            ' confirmation prompt, and any exception from Shell is swallowed.
            Shell(Environment.SystemDirectory & "\schtasks.exe /delete /tn MzRegistryBackup /f", AppWinStyle.Hide, True)
        Catch

        End Try

        ' DLGS(13) is shown whether or not the deletion succeeded.
        KryptonMessageBox.Show(DLGS(13), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Names the indexes of LV's three columns used in Load_Translation.
    ''' </summary>
    Private Enum ListViewColumn
        Name = 0
        Path = 1
        Size = 2
    End Enum

End Class
