Imports System.Threading
Imports MelreRia

''' <summary>
''' Runs the program in the test process as its start does: the settings files beside it, the
''' default Form1 shown, the message loop pumped until a condition holds.
''' </summary>
Module Ui

    Public ReadOnly Folder As String = Application.StartupPath

    ''' <summary>
    ''' The folder for files that tests pick in file dialogs. Mono's file dialog opens in the folder of
    ''' the last file picked and makes thumbnails of the pictures there on a thread that deadlocks
    ''' with an answer given at the same moment, so a test removes the pictures it leaves here.
    ''' </summary>
    Public ReadOnly Files As String = Directory.CreateDirectory(Path.Combine(Folder, "files")).FullName
    Private ReadOnly Defaults As String = Path.Combine(Folder, "..", "..", "src", "Defaults")

    ''' <summary>Pumps the message loop until the condition holds; False when the time runs out.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While DateTime.Now < deadline
        Return False
    End Function

    Public Sub Pump(Optional seconds As Double = 0.3)
        WaitFor(Function() False, seconds)
    End Sub

    ''' <summary>Puts the shipped settings files back and removes what earlier runs wrote.</summary>
    Public Sub ResetSettings()
        For Each f In Directory.GetFiles(Folder, "MelreRia3_*").Concat(Directory.GetFiles(Folder, "LB_*"))
            File.Delete(f)
        Next
        For Each f In Directory.GetFiles(Defaults)
            File.Copy(f, Path.Combine(Folder, Path.GetFileName(f)), True)
        Next
    End Sub

    Public Sub WriteSetting(name As String, ParamArray lines As String())
        File.WriteAllLines(Path.Combine(Folder, name), lines)
    End Sub

    Public Function ReadSetting(name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name)).TrimEnd()
    End Function

    ''' <summary>A local page with the given title, as a file: address.</summary>
    Public Function Page(title As String, Optional body As String = "") As String
        Dim p = Path.Combine(Folder, title.Replace(" ", "_") & ".html")
        File.WriteAllText(p, "<html><head><title>" & title & "</title></head><body>" & body & "</body></html>")
        Return New Uri(p).AbsoluteUri
    End Function

    ''' <summary>
    ''' Starts the program with the given start page: the default Form1 is shown and its first tab
    ''' has loaded the page.
    ''' </summary>
    Public Function Start(Optional startPage As String = Nothing) As Form1
        ResetSettings()
        WriteSetting("MelreRia3_Settings.lbrst", If(startPage, Page("Start Page")))
        Dim main = Global.MelreRia.My.MyProject.Forms.Form1
        main.Show()
        WaitFor(Function() CurrentTab(main) IsNot Nothing AndAlso CurrentTab(main).WebControlMAINLB.IsDocumentReady)
        Return main
    End Function

    ''' <summary>The NewTab in the selected tab, or Nothing on the settings and feedback pages.</summary>
    Public Function CurrentTab(main As Form1) As NewTab
        Dim tab = main.SuperTabControl1.SelectedTab
        If tab Is Nothing OrElse tab.AttachedControl.Controls.Count = 0 Then Return Nothing
        Return TryCast(tab.AttachedControl.Controls(0), NewTab)
    End Function

    ''' <summary>Closes every window the test opened, without the program's close prompt.</summary>
    Public Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf f Is Form1 Then DirectCast(f, Form1).StartClosingLB = True
            f.Dispose()
        Next
        Global.MelreRia.My.MyProject.Forms.Form1 = Nothing
        Global.MelreRia.My.MyProject.Forms.BlockUrls = Nothing
        Global.MelreRia.My.MyProject.Forms.MelreRia = Nothing
        Pump(0.1)
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog of type T with the given action, once it is shown.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(answer As Action(Of T))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       answer(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next shown window with the given title (Mono's message boxes and file dialogs
    ''' are forms).
    ''' </summary>
    Public Sub Answer(title As String, action As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Dim seen As Integer = 0
        AddHandler timer.Tick, Sub()
                                   Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Visible AndAlso o.Text = title)
                                   If d Is Nothing Then Return
                                   ' A file dialog first makes the thumbnails of its folder's pictures.
                                   seen += 1
                                   If seen < 6 Then Return
                                   timer.Dispose()
                                   action(d)
                               End Sub
        timer.Start()
    End Sub

    '''<summary>Answers Mono's file dialog with the given title: the file name, then the button.</summary>
    Public Sub AnswerFile(title As String, fileName As String, button As String)
        Answer(title, Sub(d)
                          d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                          Click(d, button)
                      End Sub)
    End Sub

    Public Sub Click(d As Form, text As String)
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ' Keys and mouse reach a control as the window system hands them over: as messages to its WndProc.
    Private ReadOnly WndProcMethod As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Public Sub Send(target As Control, msg As Integer, wParam As Integer, lParam As Integer)
        WndProcMethod.Invoke(target, New Object() {Message.Create(target.Handle, msg, New IntPtr(wParam), New IntPtr(lParam))})
    End Sub

    Public Sub TypeKeys(target As Control, text As String)
        For Each c In text
            Send(target, &H100, AscW(Char.ToUpper(c)), 0)
            Send(target, &H102, AscW(c), 0)
            Send(target, &H101, AscW(Char.ToUpper(c)), 0)
        Next
    End Sub

End Module
