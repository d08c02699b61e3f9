' Saves the form's bookmarks, start page, window state, option flags, search engine, browser style
' and tab font to one-line text files when the form closes, and then hands the block list to
' SaveBlockList. Form1_FormClosing first checks StartClosingLB, then picks a path from TABCOUNTER
' and CanMultiTbCls. Only the path that shows the confirmation dialog can cancel the close. Every
' path that saves writes the files in the same order, reads each value from a control as it stands
' at that moment, and ends by calling SaveBlockList and setting StartClosingLB.
#Region "Imports"
Imports System.Deployment.Application
Imports System.Drawing
Imports Awesomium.Core
Imports Awesomium.Windows.Forms
Imports System.IO
Imports System.IO.Compression
Imports FastColoredTextBoxNS
Imports DevComponents.DotNetBar
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Win32

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Definitions Zone"

#End Region

    'Form close event
    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every settings file is written beside the executable. For example, a StartupPath of
        ' C:\App gives C:\App\MelreRia3_Bookmarks.lbrb. Each New StreamWriter on a path replaces
        ' the whole file, so every save overwrites the last one rather than appending. The same
        ' save sequence appears in three branches below: one tab, a confirmed multi-tab close, and
        ' a multi-tab close without a prompt. A change to what is saved has to be made in all
        ' three for them to stay alike.
        If StartClosingLB = False Then
            ' In here we start the close event 

            If TABCOUNTER = 1 Then
                ' An empty list gives an empty file, so no blank bookmark comes back on the
                ' next start.
                Dim BackCob As StreamWriter
                If ListBox3.Items.Count = 0 Then
                    BackCob = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                    BackCob.Write("")
                    BackCob.Close()
                Else
                    Dim Backup = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                    Backup.Write("")
                    ' Each ListBox3 item goes through WriteLine, which stores the item's string
                    ' form and then a line break, from index 0 upward. Two entries "a" and "b"
                    ' give the lines "a" and "b" in that order.
                    For i = 0 To ListBox3.Items.Count - 1
                        Backup.WriteLine(ListBox3.Items(i))
                    Next
                    Backup.Close()
                End If
                ' The new-tab flag file holds one lowercase line, yes or no, mirroring
                ' CanMultiTbCls. That is the same flag that decides further down whether a close
                ' with several tabs shows a prompt.
                If CanMultiTbCls = True Then
                    'Save to new tab config
                    Dim BackCob2 As StreamWriter
                    BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                    BackCob2.WriteLine("yes")
                    BackCob2.Close()
                Else
                    Dim BackCob2 As StreamWriter
                    BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                    BackCob2.WriteLine("no")
                    BackCob2.Close()
                End If
                'Startup Settings Save to Files
                If StartUpURL.Text = "" Then
                    ' An empty StartUpURL is never saved as empty. The fixed start page address is
                    ' written in its place, so this file always gets a non-empty line.
                    Dim StartURLSave As StreamWriter
                    StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                    StartURLSave.WriteLine("http://startpage.example/lbnewtab.html")
                    StartURLSave.Close()
                Else
                    Dim StartURLSave As StreamWriter
                    StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                    StartURLSave.WriteLine(StartUpURL.Text)
                    StartURLSave.Close()
                End If
                Dim Settings As StreamWriter
                ' Opening the writer truncates the window-state file before any box is tested. The
                ' line that follows depends only on which of the three check boxes is checked.
                Settings = New StreamWriter(Application.StartupPath + "\MelreRia3_SettingsSTARTwinstate.lbrst")
                ' The tests run in the order normal, max, min and stop at the first checked box.
                ' If CheckBoxX2 and CheckBoxX1 were both checked, the file would hold normal.
                If CheckBoxX2.Checked = True Then
                    Settings.WriteLine("normal")
                ElseIf CheckBoxX1.Checked = True Then
                    Settings.WriteLine("max")
                ElseIf CheckBoxX10.Checked = True Then
                    Settings.WriteLine("min")
                End If
                Settings.Close()
                ' Settings2 and Settings3 each hold an uppercase YES or NO, from CheckBoxX17 and
                ' CheckBoxX3. The new-tab file uses lowercase yes and no, so code that compares
                ' these texts has to match each file's own case.
                If CheckBoxX17.Checked = True Then
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                    SettingsSave.WriteLine("YES")
                    SettingsSave.Close()
                Else
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                    SettingsSave.WriteLine("NO")
                    SettingsSave.Close()
                End If
                If CheckBoxX3.Checked = True Then
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                    SettingsSave.WriteLine("YES")
                    SettingsSave.Close()
                Else
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                    SettingsSave.WriteLine("NO")
                    SettingsSave.Close()
                End If
                ' An empty SearchEngineSelect skips the write entirely. The search engine file
                ' then keeps whatever it held before this close, while the other files here are
                ' rewritten on every save.
                If SearchEngineSelect.Text = "" Then
                Else
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings4.lbrst")
                    SettingsSave.WriteLine(SearchEngineSelect.Text)
                    SettingsSave.Close()
                End If
                ' Settings5p2 names the style as Glass or Image, and Settings5 holds the matching
                ' value. That value is one fixed marker for glass, a different fixed marker when
                ' TextBoxX4 is empty, or otherwise the text of TextBoxX4 itself. With glass
                ' selected, the two theme files are not opened, so they keep their earlier
                ' contents.
                If BStyleG.Checked = True Then
                    Dim SettingsSave As StreamWriter
                    SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                    SettingsSave.WriteLine("GlassYHnVGTghXY7VFG5g6Y78j")
                    SettingsSave.Close()

                    Dim SettingsSave2 As StreamWriter
                    SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                    SettingsSave2.WriteLine("Glass")
                    SettingsSave2.Close()
                Else
                    ' Under the image style with TextBoxX4 empty, the current theme labels are
                    ' saved next to the marker: LabelThemeCurrent to the Themes file and
                    ' LabelCurrentInstallTheme to Themes2. A non-empty TextBoxX4 writes its own
                    ' text and leaves both theme files as they were.
                    If TextBoxX4.Text = "" Then
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                        SettingsSave.WriteLine("Installedcr56GHJMhb7HaXUha")
                        SettingsSave.Close()

                        Dim SettingsSave2t As StreamWriter
                        SettingsSave2t = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes.lbrst")
                        SettingsSave2t.WriteLine(LabelThemeCurrent.Text)
                        SettingsSave2t.Close()

                        Dim SettingsSave2t2 As StreamWriter
                        SettingsSave2t2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes2.lbrst")
                        SettingsSave2t2.WriteLine(LabelCurrentInstallTheme.Text)
                        SettingsSave2t2.Close()

                        Dim SettingsSave2 As StreamWriter
                        SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                        SettingsSave2.WriteLine("Image")
                        SettingsSave2.Close()
                    Else
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                        SettingsSave.WriteLine(TextBoxX4.Text)
                        SettingsSave.Close()

                        Dim SettingsSave2 As StreamWriter
                        SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                        SettingsSave2.WriteLine("Image")
                        SettingsSave2.Close()
                    End If
                End If

                ' The three font files always change together. p1 holds the font name, p2 the size
                ' as text, and p3 Default or Custom, so p3 shows which of the two sources filled
                ' p1 and p2.
                If TabFontD.Checked = True Then

                    ' The default tab font is a fixed name with size 9, written as the line "9".
                    ' Whatever ComboBoxEx1 and IntegerInput1 currently show is ignored here.
                    Dim SettingsSave0 As StreamWriter
                    SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                    SettingsSave0.WriteLine("Segoe UI")
                    SettingsSave0.Close()

                    Dim SettingsSavep2 As StreamWriter
                    SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                    SettingsSavep2.WriteLine("9")
                    SettingsSavep2.Close()

                    Dim SettingsSave3 As StreamWriter
                    SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                    SettingsSave3.WriteLine("Default")
                    SettingsSave3.Close()

                Else
                    Dim SettingsSave0 As StreamWriter
                    SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                    SettingsSave0.WriteLine(ComboBoxEx1.Text)
                    SettingsSave0.Close()

                    Dim SettingsSavep2 As StreamWriter
                    SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                    ' The size comes from IntegerInput1.Value through ToString, so a value of 11
                    ' is saved as the line "11".
                    SettingsSavep2.WriteLine(IntegerInput1.Value.ToString)
                    SettingsSavep2.Close()

                    Dim SettingsSave3 As StreamWriter
                    SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                    SettingsSave3.WriteLine("Custom")
                    SettingsSave3.Close()
                End If

                ' SaveBlockList runs after every other file has been written, and StartClosingLB
                ' is set only once it returns. An exception from any write leaves the handler
                ' before the flag is set.
                SaveBlockList()
                StartClosingLB = True

            ElseIf TABCOUNTER > 1 Then

                ' Only TABCOUNTER values of 1 or more reach a save. Zero or below matches neither
                ' branch, so nothing is written, the close is not cancelled and StartClosingLB
                ' stays False. With several tabs, CanMultiTbCls decides whether the user is asked
                ' first.
                If CanMultiTbCls = True Then

                    ' The dialog's title and message labels are filled before ShowDialog, because
                    ' the dialog shows whatever those labels hold when it opens.
                    LBMessageBox.MsgTitle.Text = "Warning"
                    LBMessageBox.MsgText.Text = "You are about to close MelreRia with multiple tabs open. Are you sure you want to continue exiting MelreRia?"

                    ' Only an OK result saves. Any other result, including closing the dialog with
                    ' its own close box (which Windows Forms reports as Cancel), goes to the Else
                    ' that cancels the form's close.
                    If LBMessageBox.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim BackCob As StreamWriter
                        If ListBox3.Items.Count = 0 Then
                            BackCob = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                            BackCob.Write("")
                            BackCob.Close()
                        Else
                            ' The writes from here to SaveBlockList run only after the user has
                            ' confirmed. The files and the order match the single-tab path, so a
                            ' confirmed close leaves the same files behind as a close with one
                            ' tab.
                            Dim Backup = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                            Backup.Write("")
                            For i = 0 To ListBox3.Items.Count - 1
                                Backup.WriteLine(ListBox3.Items(i))
                            Next
                            Backup.Close()
                        End If
                        If CanMultiTbCls = True Then
                            'Save to new tab config
                            Dim BackCob2 As StreamWriter
                            BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                            BackCob2.WriteLine("yes")
                            BackCob2.Close()
                        Else
                            Dim BackCob2 As StreamWriter
                            BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                            BackCob2.WriteLine("no")
                            BackCob2.Close()
                        End If
                        'Startup Settings Save to Files

                        If StartUpURL.Text = "" Then
                            Dim StartURLSave As StreamWriter
                            StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                            StartURLSave.WriteLine("http://startpage.example/lbnewtab.html")
                            StartURLSave.Close()
                        Else
                            Dim StartURLSave As StreamWriter
                            StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                            StartURLSave.WriteLine(StartUpURL.Text)
                            StartURLSave.Close()
                        End If


                        Dim Settings As StreamWriter
                        Settings = New StreamWriter(Application.StartupPath + "\MelreRia3_SettingsSTARTwinstate.lbrst")
                        If CheckBoxX2.Checked = True Then
                            Settings.WriteLine("normal")
                        ElseIf CheckBoxX1.Checked = True Then
                            Settings.WriteLine("max")
                        ElseIf CheckBoxX10.Checked = True Then
                            Settings.WriteLine("min")
                        End If
                        Settings.Close()
                        If CheckBoxX17.Checked = True Then
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                            SettingsSave.WriteLine("YES")
                            SettingsSave.Close()
                        Else
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                            SettingsSave.WriteLine("NO")
                            SettingsSave.Close()
                        End If
                        If CheckBoxX3.Checked = True Then
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                            SettingsSave.WriteLine("YES")
                            SettingsSave.Close()
                        Else
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                            SettingsSave.WriteLine("NO")
                            SettingsSave.Close()
                        End If
                        ' With several tabs the search engine rule still holds: an empty selection
                        ' leaves the existing file untouched and does not clear it.
                        If SearchEngineSelect.Text = "" Then
                        Else
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings4.lbrst")
                            SettingsSave.WriteLine(SearchEngineSelect.Text)
                            SettingsSave.Close()
                        End If
                        If BStyleG.Checked = True Then
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                            SettingsSave.WriteLine("GlassYHnVGTghXY7VFG5g6Y78j")
                            SettingsSave.Close()

                            Dim SettingsSave2 As StreamWriter
                            SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                            SettingsSave2.WriteLine("Glass")
                            SettingsSave2.Close()
                        Else
                            ' As in the single-tab path, only TextBoxX4 decides between the fixed
                            ' marker with the two theme labels and the box's own text. Settings5p2
                            ' gets Image either way.
                            If TextBoxX4.Text = "" Then
                                Dim SettingsSave As StreamWriter
                                SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                                SettingsSave.WriteLine("Installedcr56GHJMhb7HaXUha")
                                SettingsSave.Close()

                                Dim SettingsSave2t As StreamWriter
                                SettingsSave2t = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes.lbrst")
                                SettingsSave2t.WriteLine(LabelThemeCurrent.Text)
                                SettingsSave2t.Close()

                                Dim SettingsSave2t2 As StreamWriter
                                SettingsSave2t2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes2.lbrst")
                                SettingsSave2t2.WriteLine(LabelCurrentInstallTheme.Text)
                                SettingsSave2t2.Close()

                                Dim SettingsSave2 As StreamWriter
                                SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                                SettingsSave2.WriteLine("Image")
                                SettingsSave2.Close()
                            Else
                                Dim SettingsSave As StreamWriter
                                SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                                SettingsSave.WriteLine(TextBoxX4.Text)
                                SettingsSave.Close()

                                Dim SettingsSave2 As StreamWriter
                                SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                                SettingsSave2.WriteLine("Image")
                                SettingsSave2.Close()

                            End If
                        End If

                        ' The font block is written in full even when nothing in it changed during
                        ' the session, since each StreamWriter replaces its file on every save.
                        If TabFontD.Checked = True Then

                            Dim SettingsSave0 As StreamWriter
                            SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                            SettingsSave0.WriteLine("Segoe UI")
                            SettingsSave0.Close()

                            Dim SettingsSavep2 As StreamWriter
                            SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                            SettingsSavep2.WriteLine("9")
                            SettingsSavep2.Close()

                            Dim SettingsSave3 As StreamWriter
                            SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                            SettingsSave3.WriteLine("Default")
                            SettingsSave3.Close()

                        Else
                            Dim SettingsSave0 As StreamWriter
                            SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                            SettingsSave0.WriteLine(ComboBoxEx1.Text)
                            SettingsSave0.Close()

                            Dim SettingsSavep2 As StreamWriter
                            SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                            SettingsSavep2.WriteLine(IntegerInput1.Value.ToString)
                            SettingsSavep2.Close()

                            Dim SettingsSave3 As StreamWriter
                            SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                            SettingsSave3.WriteLine("Custom")
                            SettingsSave3.Close()

                        End If

                        ' After a confirmed close the block list is saved and the flag set,
                        ' exactly as on the single-tab path. A later pass through the handler then
                        ' skips every write.
                        SaveBlockList()
                        StartClosingLB = True

                    Else
                        ' Setting e.Cancel keeps the form open with nothing written and
                        ' StartClosingLB still False. The next attempt to close shows the same
                        ' prompt again.
                        e.Cancel = True

                    End If

                Else
                    ' This branch is reached with several tabs open and CanMultiTbCls False. No
                    ' prompt is shown and the save runs at once, so this path never sets e.Cancel.
                    Dim BackCob As StreamWriter

                    If ListBox3.Items.Count = 0 Then
                        BackCob = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                        BackCob.Write("")
                        BackCob.Close()

                    Else
                        Dim Backup = New StreamWriter(Application.StartupPath + "\MelreRia3_Bookmarks.lbrb")
                        Backup.Write("")
                        For i = 0 To ListBox3.Items.Count - 1
                            Backup.WriteLine(ListBox3.Items(i))
                        Next
                        Backup.Close()
                    End If
                    If CanMultiTbCls = True Then
                        'Save to new tab config
                        Dim BackCob2 As StreamWriter
                        BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                        BackCob2.WriteLine("yes")
                        BackCob2.Close()
                    Else
                        Dim BackCob2 As StreamWriter
                        BackCob2 = New StreamWriter(Application.StartupPath + "\MelreRia3_fnctVC.lbrst")
                        BackCob2.WriteLine("no")
                        BackCob2.Close()
                    End If
                    'Startup Settings Save to Files
                    If StartUpURL.Text = "" Then
                        Dim StartURLSave As StreamWriter
                        ' The empty-text rule for the start page applies here too, so the settings
                        ' file gets the fixed address and never a blank line.
                        StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                        StartURLSave.WriteLine("http://startpage.example/lbnewtab.html")
                        StartURLSave.Close()
                    Else
                        Dim StartURLSave As StreamWriter
                        StartURLSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings.lbrst")
                        StartURLSave.WriteLine(StartUpURL.Text)
                        StartURLSave.Close()
                    End If
                    ' The window-state writer is opened and closed around the three tests. If none
                    ' of CheckBoxX2, CheckBoxX1 or CheckBoxX10 is checked, the file ends up with
                    ' no line in it.
                    Dim Settings As StreamWriter
                    Settings = New StreamWriter(Application.StartupPath + "\MelreRia3_SettingsSTARTwinstate.lbrst")
                    If CheckBoxX2.Checked = True Then
                        Settings.WriteLine("normal")
                    ElseIf CheckBoxX1.Checked = True Then
                        Settings.WriteLine("max")
                    ElseIf CheckBoxX10.Checked = True Then
                        Settings.WriteLine("min")
                    End If
                    Settings.Close()
                    If CheckBoxX17.Checked = True Then
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                        SettingsSave.WriteLine("YES")
                        SettingsSave.Close()
                    Else
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings2.lbrst")
                        SettingsSave.WriteLine("NO")
                        SettingsSave.Close()
                    End If
                    If CheckBoxX3.Checked = True Then
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                        SettingsSave.WriteLine("YES")
                        SettingsSave.Close()
                    Else
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings3.lbrst")
                        SettingsSave.WriteLine("NO")
                        SettingsSave.Close()
                    End If
                    'SearchEngineSelect
                    If SearchEngineSelect.Text = "" Then
                    Else
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings4.lbrst")
                        SettingsSave.WriteLine(SearchEngineSelect.Text)
                        SettingsSave.Close()
                    End If
                    'BStyleG
                    If BStyleG.Checked = True Then
                        Dim SettingsSave As StreamWriter
                        SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                        SettingsSave.WriteLine("GlassYHnVGTghXY7VFG5g6Y78j")
                        SettingsSave.Close()

                        Dim SettingsSave2 As StreamWriter
                        SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                        SettingsSave2.WriteLine("Glass")
                        SettingsSave2.Close()
                    Else
                        ' Example: with BStyleG unchecked and TextBoxX4 holding some path text,
                        ' Settings5 gets that text and Settings5p2 gets Image. The two theme files
                        ' keep whatever an earlier save put there.
                        If TextBoxX4.Text = "" Then
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                            SettingsSave.WriteLine("Installedcr56GHJMhb7HaXUha")
                            SettingsSave.Close()

                            Dim SettingsSave2t As StreamWriter
                            SettingsSave2t = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes.lbrst")
                            SettingsSave2t.WriteLine(LabelThemeCurrent.Text)
                            SettingsSave2t.Close()

                            Dim SettingsSave2t2 As StreamWriter
                            SettingsSave2t2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5-Themes2.lbrst")
                            SettingsSave2t2.WriteLine(LabelCurrentInstallTheme.Text)
                            SettingsSave2t2.Close()

                            Dim SettingsSave2 As StreamWriter
                            SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                            SettingsSave2.WriteLine("Image")
                            SettingsSave2.Close()
                        Else
                            Dim SettingsSave As StreamWriter
                            SettingsSave = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5.lbrst")
                            SettingsSave.WriteLine(TextBoxX4.Text)
                            SettingsSave.Close()

                            Dim SettingsSave2 As StreamWriter
                            SettingsSave2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings5p2.lbrst")
                            SettingsSave2.WriteLine("Image")
                            SettingsSave2.Close()
                        End If
                    End If
                    'TabFontD
                    If TabFontD.Checked = True Then

                        Dim SettingsSave0 As StreamWriter
                        SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                        SettingsSave0.WriteLine("Segoe UI")
                        SettingsSave0.Close()

                        Dim SettingsSavep2 As StreamWriter
                        SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                        SettingsSavep2.WriteLine("9")
                        SettingsSavep2.Close()

                        Dim SettingsSave3 As StreamWriter
                        SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                        SettingsSave3.WriteLine("Default")
                        SettingsSave3.Close()

                    Else
                        Dim SettingsSave0 As StreamWriter
                        SettingsSave0 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p1.lbrst")
                        ' ComboBoxEx1.Text is written exactly as shown. An empty combo box gives
                        ' an empty font-name line, because nothing here checks the name.
                        SettingsSave0.WriteLine(ComboBoxEx1.Text)
                        SettingsSave0.Close()

                        Dim SettingsSavep2 As StreamWriter
                        SettingsSavep2 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p2.lbrst")
                        SettingsSavep2.WriteLine(IntegerInput1.Value.ToString)
                        SettingsSavep2.Close()

                        Dim SettingsSave3 As StreamWriter
                        SettingsSave3 = New StreamWriter(Application.StartupPath + "\MelreRia3_Settings6p3.lbrst")
                        SettingsSave3.WriteLine("Custom")
                        SettingsSave3.Close()

                    End If

                    ' As on the other two paths, the block list is saved last and StartClosingLB
                    ' is set only after it returns.
                    SaveBlockList()
                    StartClosingLB = True

                End If

            End If

        Else
            ' This is reached once StartClosingLB is True, so the settings and the block list are
            ' not written a second time. The handler calls Close instead of saving.
            Me.Close()

        End If
    End Sub

    ' The block list as Load reads it: one entry a line, then the password and its hint. Load
    ' shows the lock screen when it reads all three, so without a password those two are removed.
    Private Sub SaveBlockList()
        ' File.WriteAllLines replaces the file and puts each entry on its own line, so an empty
        ' ListBox1 gives an empty file. Cast(Of String) needs every item to be a String and throws
        ' InvalidCastException when it reaches one that is not.
        File.WriteAllLines(Application.StartupPath + "\LB_BGJUKYh7g9UN.lbrbl", BlockUrls.ListBox1.Items.Cast(Of String)())
        ' Only TextBoxX1 is tested. When it is empty, both files are removed even if TextBoxX2
        ' holds text. File.Delete raises no error for a file that is already absent, so this also
        ' works when neither file exists yet.
        If BlockUrls.TextBoxX1.Text = "" Then
            File.Delete(Application.StartupPath + "\LB_Y5E6CVYYDHWJjbjsa88bDS.lbrph")
            File.Delete(Application.StartupPath + "\LB_79tvb876R867rV8.lbrpw")
        Else
            ' When TextBoxX1 has text, File.WriteAllText rewrites both files whole. An empty
            ' TextBoxX2 still produces its file, just with no content.
            File.WriteAllText(Application.StartupPath + "\LB_Y5E6CVYYDHWJjbjsa88bDS.lbrph", BlockUrls.TextBoxX1.Text)
            File.WriteAllText(Application.StartupPath + "\LB_79tvb876R867rV8.lbrpw", BlockUrls.TextBoxX2.Text)
        End If
    End Sub

End Class
