''' <summary>
''' Keeps a list of blocked addresses in ListBox1 and a password that guards it, and lets other code
''' test an address with IsBlocked. Addresses are typed into TextBoxX4 or filled from
''' Form1.CurrentPageAddress, then added to the list. Timer1 starts on Load and polls the entry
''' count on each tick. It enables or greys out the password fields and list buttons, and it clears
''' the password whenever the list is empty. A password in TextBoxX3 is checked against TextBoxX1 by
''' button or Enter key, each outcome is logged to MelreRia.ListBox2, and PictureBox3 serves as a
''' drag handle for the window.
''' </summary>
Public Class BlockUrls
    ''' <summary>
    ''' Dragging is 1 between a press and release on PictureBox3, else 0; GrabX and GrabY keep the
    ''' press point in PictureBox3 coordinates and are untyped, so they hold Object.
    ''' </summary>
    Public Dragging = 0
    Public GrabX
    Public GrabY
    Private Sub PictureBox3_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        GrabX = e.X()
        GrabY = e.Y()
        Dragging = 1
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        If Dragging = 1 Then
            ' e.X is relative to PictureBox3, which moves with the form, so the offset from the
            ' grab point is the shift: grabbed at x 10, mouse now at 25, the form moves right 15
            ' and the cursor is back at 10 inside the box.
            Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        End If
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        ' The release position's offset is applied once more before the drag ends.
        Me.Location = New Point(Me.Location.X + (e.X - GrabX), Me.Location.Y + (e.Y - GrabY))
        Dragging = 0
    End Sub
    
    Private Sub AreonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton1.Click
        ' Button1 is shown only once the last entry has been removed.
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        If ListBox1.Items.Count = 0 Then
            Button1.Visible = True
        Else
            Button1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Whether the address is on the list: an entry matches it whatever its scheme, letter case
    ''' or trailing slash.
    ''' </summary>
    Public Function IsBlocked(address As String) As Boolean
        Dim bare = Function(a As String) System.Text.RegularExpressions.Regex.Replace(a.Trim().ToLowerInvariant(), "^[a-z][a-z0-9+.-]*://", "").TrimEnd("/"c)
        ' Each entry is compared through its ToString; an empty list gives False.
        Return ListBox1.Items.Cast(Of Object)().Any(Function(entry) bare(entry.ToString()) = bare(address))
    End Function

    Private Sub AreonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton2.Click
        ' This only fills the input box; nothing is listed until GlassButton8 is pressed.
        TextBoxX4.Text = Form1.CurrentPageAddress()
    End Sub

    Private Sub GlassButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton8.Click
        ' Text is added as typed and duplicates are allowed; the timer keeps this button disabled
        ' while TextBoxX4 is empty.
        ListBox1.Items.Add(TextBoxX4.Text)
        TextBoxX4.Clear()
        If TextBoxX1.Text = "" Then
            Button1.Visible = False
        Else
            Button1.Visible = True
        End If
      
    End Sub

    Private Sub AreonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton3.Click
        ListBox1.Items.Clear()
        Button1.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing with no password set clears PasswordCheck; otherwise its state is left as it
        ' was.
        If TextBoxX1.Text = "" Then
            PasswordCheck.Checked = False
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub AreonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton4.Click
        ' A password and a hint are both required, and focus goes to the first empty one of the
        ' two.
        If TextBoxX1.Text = "" Then
            TextBoxX1.Focus()
        ElseIf TextBoxX2.Text = "" Then
            TextBoxX2.Focus()
        Else
            PasswordCheck.Checked = True
            HintLabel.Text = TextBoxX2.Text
            Me.Close()
        End If

    End Sub

    Private Sub AreonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton5.Click
        ' This is an exact, case-sensitive comparison with the stored password text; a success
        ' hides PasswordScreen and clears the entry.
        If TextBoxX3.Text = TextBoxX1.Text Then
            PasswordScreen.Hide()
            MelreRia.ListBox2.Items.Add("Login to Blocked URLs")
            TextBoxX3.Text = ""
            Label5.Hide()
            HintLabel.Hide()
        Else
            Label3.Show()
            Label5.Show()
            HintLabel.Show()
            MelreRia.ListBox2.Items.Add("Failed attempt to enter Blocked URLs password")
        End If

    End Sub

    Private Sub AreonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreonButton6.Click
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Label4 holds the count as text, and the "0" checks below test that text.
        Label4.Text = ListBox1.Items.Count.ToString
        If Label4.Text = "0" Then
            TextBoxX1.Enabled = False
            TextBoxX1.BackColor = Color.WhiteSmoke

            TextBoxX2.Enabled = False
            TextBoxX2.BackColor = Color.WhiteSmoke

            AreonButton4.Enabled = False
            AreonButton4.ForeColor = Color.WhiteSmoke

            AreonButton3.Enabled = False
            AreonButton3.ForeColor = Color.WhiteSmoke

            AreonButton1.Enabled = False
            AreonButton1.ForeColor = Color.WhiteSmoke
        Else
            TextBoxX1.Enabled = True
            TextBoxX1.BackColor = Color.White

            TextBoxX2.Enabled = True
            TextBoxX2.BackColor = Color.White

            AreonButton4.Enabled = True
            AreonButton4.ForeColor = Color.DimGray

            AreonButton3.Enabled = True
            AreonButton3.ForeColor = Color.DimGray

            AreonButton1.Enabled = True
            AreonButton1.ForeColor = Color.DimGray
        End If

        ' This stops blank addresses from being added.
        If TextBoxX4.Text = "" Then
            GlassButton8.Enabled = False
            GlassButton8.ForeColor = Color.WhiteSmoke
        Else
            GlassButton8.Enabled = True
            GlassButton8.ForeColor = Color.DimGray
        End If


        If Label4.Text = "0" Then
            ' An empty list wipes the password and hint, within one timer interval.
            TextBoxX1.Text = ""
            TextBoxX2.Text = ""
        End If

    End Sub

    Private Sub BlockUrls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub


    Private Sub TextBoxX3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxX3.KeyDown
        ' KeyData equals Enter only when no modifier key is held; the check repeats
        ' AreonButton5_Click.
        If e.KeyData = Keys.Enter Then
            If TextBoxX3.Text = TextBoxX1.Text Then
                PasswordScreen.Hide()
                MelreRia.ListBox2.Items.Add("Login to Blocked URLs")
                TextBoxX3.Text = ""
                Label5.Hide()
                HintLabel.Hide()
            Else
                Label3.Show()
                Label5.Show()
                HintLabel.Show()
                MelreRia.ListBox2.Items.Add("Failed attempt to enter Blocked URLs password")
            End If
        End If
    End Sub
End Class
