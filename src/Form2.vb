''' <summary>
''' Floating tool window that edits settings of Form1. A trackbar and a text box set Form1.ctrl1 and
''' then call Form1.myRefresh. Two colour combo boxes each drive a swatch picture box, and that
''' swatch's BackColorChanged handler copies the colour into Form1.PictureBox1 and the local
''' PictureBox2 before calling Form1.myRefresh2. Three timers run beside the events: TimerO raises
''' opacity, Timer0 keeps the edit menu in step with the focused control, and Timer1 restores
''' ValueBox2 from the trackbar whenever its text is not a usable value. On closing, the window
''' writes a zero and its position into text boxes on Form1, hides Form1.PictureBox1, then fades
''' out.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the tool window above other windows, Form1 included, so it stays reachable while
        ' Form1 is in use.
        TopMost = True
        QuitToolStripMenuItem.Enabled = False
        ' Setting the index from code raises SelectedIndexChanged, which paints the swatch white;
        ' if that changes its colour, cPictureBox2a_BackColorChanged pushes it to Form1 and calls
        ' myRefresh2 during load.
        ComboBox2a.SelectedIndex = 0
        ' The same chain runs for the second combo; both pickers write the same targets, so
        ' whichever swatch changes last sets them, and here both are white.
        ComboBox2b.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' FormClosing has already run when this handler starts, so the position stored on Form1 is
    ''' taken before the window fades.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the fade-in timer so it no longer raises Opacity once the fade-out begins.
        TimerO.Enabled = False
        ' level counts down 100, 90, ..., 10: ten steps giving Opacity 1.0 down to 0.1, with about
        ' 50 ms of sleeps in all.
        Dim level As Integer = 100
        Do
            Me.Opacity = level / 100
            ' The loop blocks the UI thread, so no paint messages are handled until it ends;
            ' Refresh repaints at once so each step is drawn before the Sleep.
            Me.Refresh()
            Threading.Thread.Sleep(5)
            level = level - 10
        Loop While level >= 10
    End Sub

    ''' <summary>
    ''' Each tick adds a quarter to Opacity; starting from 0 it reaches 1 after four ticks (0.25,
    ''' 0.5, 0.75, 1.0).
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Opacity = Opacity + 0.25
        ' The >= test also stops the timer when the start value does not land exactly on 1.
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' RichTextBox and TextBox both derive from TextBoxBase but neither from the other, so at most
    ''' one of the two lines acts; any other focused control makes the command do nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub

    ''' <summary>
    ''' Same type dispatch as Cut; only the clipboard changes, not the text.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub

    ''' <summary>
    ''' Same dispatch as Cut; Timer0 enables this item without looking at the clipboard, so it may
    ''' be clicked when there is nothing to paste.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Timer0 enables this item from TextBox.CanUndo, so for a TextBox it is only clickable once an
    ''' edit can be reversed.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Undo()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Undo()
    End Sub

    ''' <summary>
    ''' Redo exists only on RichTextBox, so there is no TextBox branch here.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Redo()
    End Sub

    ''' <summary>
    ''' Polls rather than reacting to focus events, so the menu can lag the focus change by up to
    ''' one timer interval.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            ' CanUndo becomes true after an edit in the box, so Undo stays grey in a freshly
            ' focused, untouched box.
            If CType(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            ' Enabled for any focused TextBox, read-only or empty ones included, since only the
            ' control type is checked.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True
        Else
            ' Every other focused control, a RichTextBox included, disables all five items; Redo
            ' is not touched in either branch.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Hands state back to Form1 through its text boxes; the Integer values are turned into text
    ''' implicitly, so 0 is stored as "0" and Left and Top as their decimal strings.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.Form2Box1.Text = 0
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        ' Hides Form1's colour preview, which the BackColorChanged handlers below keep coloured
        ' while this window is open.
        Form1.PictureBox1.Visible = False
    End Sub

    Private Sub TrackBar2_Scroll(sender As Object, e As EventArgs) Handles TrackBar2.Scroll
        ' Mirrors the new position into the text box, so Timer1 finds a valid value and leaves it
        ' alone.
        ValueBox2.Text = TrackBar2.Value
        ' ctrl1 is assigned before myRefresh is called.
        Form1.ctrl1 = TrackBar2.Value
        Form1.myRefresh()
    End Sub

    ''' <summary>
    ''' Typing alone changes nothing on Form1; the value is applied only when Enter is pressed and
    ''' the text passes the three checks below.
    ''' </summary>
    Private Sub ValueBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ValueBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If ValueBox2.Text = "" Then Exit Sub
            ' IsInteger is tested before any CInt call, so text like "abc" exits here instead of
            ' reaching the conversions in the range test.
            If IsInteger(ValueBox2.Text) = False Then Exit Sub
            ' Accepts 1 to TrackBar2.Maximum, with the lower bound fixed at 1 whatever
            ' TrackBar2.Minimum is: with a Maximum of 100, "0" and "101" are ignored and "100" is
            ' applied.
            If CInt(ValueBox2.Text) <= 0 Or CInt(ValueBox2.Text) > TrackBar2.Maximum Then Exit Sub
            ' Any exception is swallowed; if Form1.myRefresh throws, ctrl1 already holds the new
            ' value while TrackBar2.Value keeps the old one.
            Try
                Form1.ctrl1 = CInt(ValueBox2.Text)
                Form1.myRefresh()
                ' Setting Value from code does not raise Scroll. That is why ctrl1 and myRefresh
                ' are updated here directly instead of through TrackBar2_Scroll.
                Me.TrackBar2.Value = CInt(ValueBox2.Text)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs continuously and overwrites ValueBox2 with the trackbar value when the text is empty,
    ''' not an integer or out of range; a valid value not yet confirmed with Enter is kept, so the
    ''' box can differ from TrackBar2 until then.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ok As Integer
        If ValueBox2.Text <> "" Then
            If IsInteger(ValueBox2.Text) = True Then
                ' Uses the same bounds as ValueBox2_KeyDown, so any text that Enter would reject
                ' is replaced on the next tick.
                If CInt(ValueBox2.Text) > 0 And CInt(ValueBox2.Text) <= TrackBar2.Maximum Then ok = 1 Else ok = 0
            Else
                ok = 0
            End If
        Else
            ok = 0
        End If
        ' Example: clearing the box while typing puts the trackbar value back on the next tick, so
        ' an empty box never outlasts a tick.
        If ok = 0 Then ValueBox2.Text = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' The index checks must follow the item order in the designer list: 0 is the "- Color -"
    ''' prompt, 1 is "Custom color", and 2 to 60 are the named colours.
    ''' </summary>
    Private Sub ComboBox2b_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2b.SelectedIndexChanged
        If ComboBox2b.SelectedIndex = 1 Then
            ' Form1.PaintBox1 is set to 0 before the dialog opens, so it changes even when the
            ' dialog is cancelled.
            Form1.PaintBox1.Text = 0
            ' A new dialog is made on each selection, so it opens on its default colour rather
            ' than the swatch's current one.
            Dim MyDIALOG As New ColorDialog()
            ' On Cancel the swatch keeps its previous colour although the combo now shows Custom
            ' color.
            If MyDIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cPictureBox2b.BackColor = MyDIALOG.Color
            End If
        ElseIf ComboBox2b.SelectedIndex = 0 Then
            ' The prompt entry resets the swatch to white, the same colour index 3 gives.
            cPictureBox2b.BackColor = Color.White
        ElseIf ComboBox2b.SelectedIndex = 2 Then
            cPictureBox2b.BackColor = Color.Black
        ElseIf ComboBox2b.SelectedIndex = 3 Then
            cPictureBox2b.BackColor = Color.White
        ElseIf ComboBox2b.SelectedIndex = 4 Then
            cPictureBox2b.BackColor = Color.Aqua
        ElseIf ComboBox2b.SelectedIndex = 5 Then
            cPictureBox2b.BackColor = Color.Azure
        ElseIf ComboBox2b.SelectedIndex = 6 Then
            cPictureBox2b.BackColor = Color.Beige
        ElseIf ComboBox2b.SelectedIndex = 7 Then
            cPictureBox2b.BackColor = Color.Blue
        ElseIf ComboBox2b.SelectedIndex = 8 Then
            cPictureBox2b.BackColor = Color.Brown
        ElseIf ComboBox2b.SelectedIndex = 9 Then
            cPictureBox2b.BackColor = Color.Chocolate
        ElseIf ComboBox2b.SelectedIndex = 10 Then
            cPictureBox2b.BackColor = Color.Coral
        ElseIf ComboBox2b.SelectedIndex = 11 Then
            cPictureBox2b.BackColor = Color.Crimson
        ElseIf ComboBox2b.SelectedIndex = 12 Then
            cPictureBox2b.BackColor = Color.Cyan
        ElseIf ComboBox2b.SelectedIndex = 13 Then
            cPictureBox2b.BackColor = Color.DarkBlue
        ElseIf ComboBox2b.SelectedIndex = 14 Then
            cPictureBox2b.BackColor = Color.DarkCyan
        ElseIf ComboBox2b.SelectedIndex = 15 Then
            cPictureBox2b.BackColor = Color.DarkGray
        ElseIf ComboBox2b.SelectedIndex = 16 Then
            cPictureBox2b.BackColor = Color.DarkGreen
        ElseIf ComboBox2b.SelectedIndex = 17 Then
            cPictureBox2b.BackColor = Color.DarkMagenta
        ElseIf ComboBox2b.SelectedIndex = 18 Then
            cPictureBox2b.BackColor = Color.DarkOliveGreen
        ElseIf ComboBox2b.SelectedIndex = 19 Then
            cPictureBox2b.BackColor = Color.DarkOrange
        ElseIf ComboBox2b.SelectedIndex = 20 Then
            cPictureBox2b.BackColor = Color.DarkRed
        ElseIf ComboBox2b.SelectedIndex = 21 Then
            cPictureBox2b.BackColor = Color.DarkTurquoise
        ElseIf ComboBox2b.SelectedIndex = 22 Then
            cPictureBox2b.BackColor = Color.DimGray
        ElseIf ComboBox2b.SelectedIndex = 23 Then
            cPictureBox2b.BackColor = Color.Firebrick
        ElseIf ComboBox2b.SelectedIndex = 24 Then
            cPictureBox2b.BackColor = Color.ForestGreen
        ElseIf ComboBox2b.SelectedIndex = 25 Then
            cPictureBox2b.BackColor = Color.Gainsboro
        ElseIf ComboBox2b.SelectedIndex = 26 Then
            cPictureBox2b.BackColor = Color.Gold
        ElseIf ComboBox2b.SelectedIndex = 27 Then
            cPictureBox2b.BackColor = Color.GreenYellow
        ElseIf ComboBox2b.SelectedIndex = 28 Then
            cPictureBox2b.BackColor = Color.HotPink
        ElseIf ComboBox2b.SelectedIndex = 29 Then
            cPictureBox2b.BackColor = Color.Indigo
        ElseIf ComboBox2b.SelectedIndex = 30 Then
            cPictureBox2b.BackColor = Color.Khaki
        ElseIf ComboBox2b.SelectedIndex = 31 Then
            cPictureBox2b.BackColor = Color.Lavender
        ElseIf ComboBox2b.SelectedIndex = 32 Then
            cPictureBox2b.BackColor = Color.LightBlue
        ElseIf ComboBox2b.SelectedIndex = 33 Then
            cPictureBox2b.BackColor = Color.LightCoral
        ElseIf ComboBox2b.SelectedIndex = 34 Then
            cPictureBox2b.BackColor = Color.LightCyan
        ElseIf ComboBox2b.SelectedIndex = 35 Then
            cPictureBox2b.BackColor = Color.LightGray
        ElseIf ComboBox2b.SelectedIndex = 36 Then
            cPictureBox2b.BackColor = Color.LightGreen
        ElseIf ComboBox2b.SelectedIndex = 37 Then
            cPictureBox2b.BackColor = Color.LightPink
        ElseIf ComboBox2b.SelectedIndex = 38 Then
            cPictureBox2b.BackColor = Color.LightSkyBlue
        ElseIf ComboBox2b.SelectedIndex = 39 Then
            cPictureBox2b.BackColor = Color.LightYellow
        ElseIf ComboBox2b.SelectedIndex = 40 Then
            cPictureBox2b.BackColor = Color.Lime
        ElseIf ComboBox2b.SelectedIndex = 41 Then
            cPictureBox2b.BackColor = Color.Magenta
        ElseIf ComboBox2b.SelectedIndex = 42 Then
            cPictureBox2b.BackColor = Color.Maroon
        ElseIf ComboBox2b.SelectedIndex = 43 Then
            cPictureBox2b.BackColor = Color.MintCream
        ElseIf ComboBox2b.SelectedIndex = 44 Then
            cPictureBox2b.BackColor = Color.Navy
        ElseIf ComboBox2b.SelectedIndex = 45 Then
            cPictureBox2b.BackColor = Color.Olive
        ElseIf ComboBox2b.SelectedIndex = 46 Then
            cPictureBox2b.BackColor = Color.Orange
        ElseIf ComboBox2b.SelectedIndex = 47 Then
            cPictureBox2b.BackColor = Color.Orchid
        ElseIf ComboBox2b.SelectedIndex = 48 Then
            cPictureBox2b.BackColor = Color.Pink
        ElseIf ComboBox2b.SelectedIndex = 49 Then
            cPictureBox2b.BackColor = Color.Plum
        ElseIf ComboBox2b.SelectedIndex = 50 Then
            cPictureBox2b.BackColor = Color.Purple
        ElseIf ComboBox2b.SelectedIndex = 51 Then
            cPictureBox2b.BackColor = Color.Red
        ElseIf ComboBox2b.SelectedIndex = 52 Then
            cPictureBox2b.BackColor = Color.RosyBrown
        ElseIf ComboBox2b.SelectedIndex = 53 Then
            cPictureBox2b.BackColor = Color.Salmon
        ElseIf ComboBox2b.SelectedIndex = 54 Then
            cPictureBox2b.BackColor = Color.Silver
        ElseIf ComboBox2b.SelectedIndex = 55 Then
            cPictureBox2b.BackColor = Color.SkyBlue
        ElseIf ComboBox2b.SelectedIndex = 56 Then
            cPictureBox2b.BackColor = Color.Tan
        ElseIf ComboBox2b.SelectedIndex = 57 Then
            cPictureBox2b.BackColor = Color.Turquoise
        ElseIf ComboBox2b.SelectedIndex = 58 Then
            cPictureBox2b.BackColor = Color.Wheat
        ElseIf ComboBox2b.SelectedIndex = 59 Then
            cPictureBox2b.BackColor = Color.Yellow
        ElseIf ComboBox2b.SelectedIndex = 60 Then
            ' Any index outside 0 to 60, including -1 when the selection is cleared, leaves the
            ' swatch unchanged.
            cPictureBox2b.BackColor = Color.YellowGreen
        End If
    End Sub

    ''' <summary>
    ''' Same index-to-colour table as ComboBox2b_SelectedIndexChanged, applied to cPictureBox2a;
    ''' changing one table without the other makes the two pickers map the same index to different
    ''' colours.
    ''' </summary>
    Private Sub ComboBox2a_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2a.SelectedIndexChanged
        If ComboBox2a.SelectedIndex = 1 Then
            ' As in the other picker, Form1.PaintBox1 is cleared before the dialog, whatever its
            ' result.
            Form1.PaintBox1.Text = 0
            Dim MyDIALOG As New ColorDialog()
            If MyDIALOG.ShowDialog() = Windows.Forms.DialogResult.OK Then
                cPictureBox2a.BackColor = MyDIALOG.Color
            End If
        ElseIf ComboBox2a.SelectedIndex = 0 Then
            cPictureBox2a.BackColor = Color.White
        ElseIf ComboBox2a.SelectedIndex = 2 Then
            cPictureBox2a.BackColor = Color.Black
        ElseIf ComboBox2a.SelectedIndex = 3 Then
            cPictureBox2a.BackColor = Color.White
        ElseIf ComboBox2a.SelectedIndex = 4 Then
            cPictureBox2a.BackColor = Color.Aqua
        ElseIf ComboBox2a.SelectedIndex = 5 Then
            cPictureBox2a.BackColor = Color.Azure
        ElseIf ComboBox2a.SelectedIndex = 6 Then
            cPictureBox2a.BackColor = Color.Beige
        ElseIf ComboBox2a.SelectedIndex = 7 Then
            cPictureBox2a.BackColor = Color.Blue
        ElseIf ComboBox2a.SelectedIndex = 8 Then
            cPictureBox2a.BackColor = Color.Brown
        ElseIf ComboBox2a.SelectedIndex = 9 Then
            cPictureBox2a.BackColor = Color.Chocolate
        ElseIf ComboBox2a.SelectedIndex = 10 Then
            cPictureBox2a.BackColor = Color.Coral
        ElseIf ComboBox2a.SelectedIndex = 11 Then
            cPictureBox2a.BackColor = Color.Crimson
        ElseIf ComboBox2a.SelectedIndex = 12 Then
            cPictureBox2a.BackColor = Color.Cyan
        ElseIf ComboBox2a.SelectedIndex = 13 Then
            cPictureBox2a.BackColor = Color.DarkBlue
        ElseIf ComboBox2a.SelectedIndex = 14 Then
            cPictureBox2a.BackColor = Color.DarkCyan
        ElseIf ComboBox2a.SelectedIndex = 15 Then
            cPictureBox2a.BackColor = Color.DarkGray
        ElseIf ComboBox2a.SelectedIndex = 16 Then
            cPictureBox2a.BackColor = Color.DarkGreen
        ElseIf ComboBox2a.SelectedIndex = 17 Then
            cPictureBox2a.BackColor = Color.DarkMagenta
        ElseIf ComboBox2a.SelectedIndex = 18 Then
            cPictureBox2a.BackColor = Color.DarkOliveGreen
        ElseIf ComboBox2a.SelectedIndex = 19 Then
            cPictureBox2a.BackColor = Color.DarkOrange
        ElseIf ComboBox2a.SelectedIndex = 20 Then
            cPictureBox2a.BackColor = Color.DarkRed
        ElseIf ComboBox2a.SelectedIndex = 21 Then
            cPictureBox2a.BackColor = Color.DarkTurquoise
        ElseIf ComboBox2a.SelectedIndex = 22 Then
            cPictureBox2a.BackColor = Color.DimGray
        ElseIf ComboBox2a.SelectedIndex = 23 Then
            cPictureBox2a.BackColor = Color.Firebrick
        ElseIf ComboBox2a.SelectedIndex = 24 Then
            cPictureBox2a.BackColor = Color.ForestGreen
        ElseIf ComboBox2a.SelectedIndex = 25 Then
            cPictureBox2a.BackColor = Color.Gainsboro
        ElseIf ComboBox2a.SelectedIndex = 26 Then
            cPictureBox2a.BackColor = Color.Gold
        ElseIf ComboBox2a.SelectedIndex = 27 Then
            cPictureBox2a.BackColor = Color.GreenYellow
        ElseIf ComboBox2a.SelectedIndex = 28 Then
            cPictureBox2a.BackColor = Color.HotPink
        ElseIf ComboBox2a.SelectedIndex = 29 Then
            cPictureBox2a.BackColor = Color.Indigo
        ElseIf ComboBox2a.SelectedIndex = 30 Then
            cPictureBox2a.BackColor = Color.Khaki
        ElseIf ComboBox2a.SelectedIndex = 31 Then
            cPictureBox2a.BackColor = Color.Lavender
        ElseIf ComboBox2a.SelectedIndex = 32 Then
            cPictureBox2a.BackColor = Color.LightBlue
        ElseIf ComboBox2a.SelectedIndex = 33 Then
            cPictureBox2a.BackColor = Color.LightCoral
        ElseIf ComboBox2a.SelectedIndex = 34 Then
            cPictureBox2a.BackColor = Color.LightCyan
        ElseIf ComboBox2a.SelectedIndex = 35 Then
            cPictureBox2a.BackColor = Color.LightGray
        ElseIf ComboBox2a.SelectedIndex = 36 Then
            cPictureBox2a.BackColor = Color.LightGreen
        ElseIf ComboBox2a.SelectedIndex = 37 Then
            cPictureBox2a.BackColor = Color.LightPink
        ElseIf ComboBox2a.SelectedIndex = 38 Then
            cPictureBox2a.BackColor = Color.LightSkyBlue
        ElseIf ComboBox2a.SelectedIndex = 39 Then
            cPictureBox2a.BackColor = Color.LightYellow
        ElseIf ComboBox2a.SelectedIndex = 40 Then
            cPictureBox2a.BackColor = Color.Lime
        ElseIf ComboBox2a.SelectedIndex = 41 Then
            cPictureBox2a.BackColor = Color.Magenta
        ElseIf ComboBox2a.SelectedIndex = 42 Then
            cPictureBox2a.BackColor = Color.Maroon
        ElseIf ComboBox2a.SelectedIndex = 43 Then
            cPictureBox2a.BackColor = Color.MintCream
        ElseIf ComboBox2a.SelectedIndex = 44 Then
            cPictureBox2a.BackColor = Color.Navy
        ElseIf ComboBox2a.SelectedIndex = 45 Then
            cPictureBox2a.BackColor = Color.Olive
        ElseIf ComboBox2a.SelectedIndex = 46 Then
            cPictureBox2a.BackColor = Color.Orange
        ElseIf ComboBox2a.SelectedIndex = 47 Then
            cPictureBox2a.BackColor = Color.Orchid
        ElseIf ComboBox2a.SelectedIndex = 48 Then
            cPictureBox2a.BackColor = Color.Pink
        ElseIf ComboBox2a.SelectedIndex = 49 Then
            cPictureBox2a.BackColor = Color.Plum
        ElseIf ComboBox2a.SelectedIndex = 50 Then
            cPictureBox2a.BackColor = Color.Purple
        ElseIf ComboBox2a.SelectedIndex = 51 Then
            cPictureBox2a.BackColor = Color.Red
        ElseIf ComboBox2a.SelectedIndex = 52 Then
            cPictureBox2a.BackColor = Color.RosyBrown
        ElseIf ComboBox2a.SelectedIndex = 53 Then
            cPictureBox2a.BackColor = Color.Salmon
        ElseIf ComboBox2a.SelectedIndex = 54 Then
            cPictureBox2a.BackColor = Color.Silver
        ElseIf ComboBox2a.SelectedIndex = 55 Then
            cPictureBox2a.BackColor = Color.SkyBlue
        ElseIf ComboBox2a.SelectedIndex = 56 Then
            cPictureBox2a.BackColor = Color.Tan
        ElseIf ComboBox2a.SelectedIndex = 57 Then
            cPictureBox2a.BackColor = Color.Turquoise
        ElseIf ComboBox2a.SelectedIndex = 58 Then
            cPictureBox2a.BackColor = Color.Wheat
        ElseIf ComboBox2a.SelectedIndex = 59 Then
            cPictureBox2a.BackColor = Color.Yellow
        ElseIf ComboBox2a.SelectedIndex = 60 Then
            cPictureBox2a.BackColor = Color.YellowGreen
        End If
    End Sub

    ''' <summary>
    ''' BackColorChanged fires only when the colour actually differs, so choosing the swatch's
    ''' current colour again does not call myRefresh2.
    ''' </summary>
    Private Sub cPictureBox2a_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cPictureBox2a.BackColorChanged
        ' Both swatch handlers write these two targets, so Form1.PictureBox1 and PictureBox2 show
        ' whichever picker changed last.
        Form1.PictureBox1.BackColor = cPictureBox2a.BackColor
        PictureBox2.BackColor = cPictureBox2a.BackColor
        ' Called only after both colours are copied, so Form1.PictureBox1 already holds the new
        ' colour when myRefresh2 runs.
        Form1.myRefresh2()
    End Sub

    ''' <summary>
    ''' Same three steps for the second swatch; a change in either combo overwrites what the other
    ''' one set.
    ''' </summary>
    Private Sub cPictureBox2b_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cPictureBox2b.BackColorChanged
        Form1.PictureBox1.BackColor = cPictureBox2b.BackColor
        PictureBox2.BackColor = cPictureBox2b.BackColor
        Form1.myRefresh2()
    End Sub

End Class
