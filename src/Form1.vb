' Keeps a list of four-field entries (the template labels the second and third as login and
' password, and the fourth is opened as a url) in a hidden file one folder up, and lets the user
' browse, edit, add and delete them. On load the file is read into data and shown in ShowList.
' Picking an entry copies its fields into the four boxes and shifts the last three back to
' readable text. Saving, from the toolbar button or the Enter key in any box, first shifts those
' three boxes, then writes the box texts into the selected or a new entry and rewrites the whole
' file, so the shifted form is what the list items and the file hold.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Holds every entry; it is the only source for the list and the only thing written to the
    ''' file.
    ''' </summary>
    Public data As New EasyData
    ''' <summary>
    ''' The entry being overwritten by saving, taken from the current list selection.
    ''' </summary>
    Dim sd As SingleData

    Private Sub UpdateList()
        '## Update the EasyData into the Listbox
        ShowList.DisplayMember = "Display"
        ShowList.Items.Clear()
        ' A Short counter caps the loop at index 32767.
        Dim i As Short
        For i = 0 To data.Count - 1
            ShowList.Items.Add(data.Item(i))
        Next i
    End Sub

    Private Sub ShowList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowList.SelectedIndexChanged
        Dim selectedShow As SingleData
        '## Show SingleData in textbox from selectedindex
        selectedShow = ShowList.SelectedItem
        Try
            TxtFirst.Text = selectedShow.FirstInfo
            TxtSecond.Text = selectedShow.SecondInfo
            TxtThird.Text = selectedShow.ThirdInfo
            txtfourth.Text = selectedShow.fourthinfo
            ' Items hold the shifted text, so the three shifted boxes must be turned back before
            ' the user reads them; the first box is stored as typed.
            decrypt()
            decrypt2()
            decrypt3()
        Catch ex As Exception
            'never mind about it
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fadein()
        '## On loading look if file exists, if not then insert template text, else insert the data in the list
        checkpass()
        Try
            If File.Exists("..\sqsrol.rbr") Then
                data.Load("..\sqsrol.rbr")
                UpdateList()
                ShowList.SelectedIndex = 0
                TxtFirst.Focus()
            Else
                TxtFirst.Text = "Pass Protect "
                TxtSecond.Text = "Login"
                TxtThird.Text = "Password"
                ' The template entry is stored as typed, without the shift the save path applies.
                addingtolist()
                ShowList.SelectedIndex = 0
            End If
        Catch ex As ArgumentOutOfRangeException
            '## the data file holds no entry: nothing to select
        Catch ex As Exception
            '## the data file can't be read: stop before a save overwrites it
            MsgBox("Something went wrong during the loading" + ControlChars.Cr + "process :" + ex.Message)
            Me.Close()
        End Try
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        '## Save the data into file
        ShowList.Enabled = True
        DeleteItem.Enabled = True
        AddNewItem.Enabled = True
        ' The shift must run before saving, because saving copies the box texts straight into the
        ' entry.
        crypt()
        crypt2()
        crypt3()
        saving()
    End Sub
    Public Sub saving()
        ' After AddNewItem the selection is -1, so the boxes become a new entry instead of
        ' overwriting one.
        If ShowList.SelectedIndex = -1 Then
            addingtolist()
        Else
            sd = ShowList.SelectedItem
            sd.FirstInfo = TxtFirst.Text
            sd.SecondInfo = TxtSecond.Text
            sd.ThirdInfo = TxtThird.Text
            sd.fourthinfo = txtfourth.Text
            Dim i As Integer = ShowList.SelectedIndex
            UpdateList()
            ' Restoring the index raises SelectedIndexChanged, which reloads the saved entry and
            ' turns its boxes back to readable text.
            ShowList.SelectedIndex = i
        End If

        Try
            '## if for some reason the file is missing, then we create a new one
            If File.Exists("..\sqsrol.rbr") Then
                ' The hidden attribute is cleared around the write and set again afterwards, so
                ' the file stays hidden between saves.
                SetAttr("..\sqsrol.rbr", vbNormal)
            End If
            data.Save("..\sqsrol.rbr")
            SetAttr("..\sqsrol.rbr", vbHidden)
        Catch ex As Exception
            MsgBox("Something went wrong during the saving" + ControlChars.Cr + "process :" + ex.Message)
        End Try
        ShowList.Enabled = True
        AddNewItem.Enabled = True
    End Sub
    Private Sub addingtolist()
        '## Add a singledata for first time opening
        Dim newSD As New SingleData
        newSD.FirstInfo = TxtFirst.Text
        newSD.SecondInfo = TxtSecond.Text
        newSD.ThirdInfo = TxtThird.Text
        newSD.fourthinfo = txtfourth.Text

        ' After UpdateList the selection moves to index 0, the first entry, not necessarily the
        ' one just added.
        data.Add(newSD)
        UpdateList()
        ShowList.SelectedIndex = 0
    End Sub
    Private Sub clearfields()
        '## Clears the textfields
        TxtFirst.Text = Nothing
        TxtSecond.Text = Nothing
        TxtThird.Text = Nothing
        txtfourth.Text = Nothing
    End Sub

    Private Sub AddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem.Click
        clearfields()
        TxtFirst.Focus()
        ShowList.ClearSelected()
        ShowList.Enabled = False
        AddNewItem.Enabled = False
    End Sub

    Private Sub DeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItem.Click
        ' When the setting is True the entry is removed at once; otherwise the form is disabled
        ' until the deletemessage form is dealt with.
        If My.Settings.deletemessage = True Then
            delete()
        Else
            DeleteItem.Enabled = False
            Me.Enabled = False
            deletemessage.Show()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '## Use this go-button, to open the url from the box, in the webbrowser (need .net2 here)
        If txtfourth.Text = "" Then
            Exit Sub
        End If

        Try
            ' The fourth box's text is started as a process with the argument "blank", which lets
            ' the shell open a url in its default handler.
            Process.Start(txtfourth.Text, "blank")
        Catch ex As Exception
            MsgBox("The url could not be opened :" + ControlChars.Cr + ex.Message)
        End Try
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        about.Show()
    End Sub

    Private Sub TxtSecond_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSecond.Leave
        ' Shows a fixed message only when the first two boxes hold the same fixed word.
        If TxtFirst.Text = "stofwolk" And TxtSecond.Text = "stofwolk" Then
            MsgBox("This program is copyrighted © 2007-11 " + ControlChars.Cr + " by Sam Sample (Belgium)" + ControlChars.Cr + ControlChars.Cr + "info@sample.example")
        End If
    End Sub

    Public Sub delete()
        '## Load all the textdata from the textftextboxes back to the listbox, make sure you deleting the item + textfields
        Try
            Me.Enabled = True
            AddNewItem.Enabled = True
            ' Leaves the form and AddNewItem enabled even if the removal fails, undoing what
            ' DeleteItem_Click disabled.
            data.Remove(ShowList.SelectedItem)
            UpdateList()
            ' An empty list is written here because the next line throws
            ' ArgumentOutOfRangeException on an empty list, and the catch would skip the save.
            If data.Count = 0 Then
                SetAttr("..\sqsrol.rbr", vbNormal)
                data.Save("..\sqsrol.rbr")
                SetAttr("..\sqsrol.rbr", vbHidden)
            End If
            ShowList.SelectedIndex = 0
            ' Selecting index 0 loaded and un-shifted the first entry; this shifts it again and
            ' saves, which writes the removal to the file.
            enterkey()
        Catch ex As Exception
            clearfields()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '## Put text to clipboard
        If TxtThird.Text = "" Then
            Exit Sub
        End If

        Clipboard.SetText(TxtThird.Text)
    End Sub
    Sub crypt()
        'protect the login
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(TxtSecond.Text)
                ' Every character below code 128 is raised by 128, e.g. "A" (65) becomes Chr(193);
                ' characters already at 128 or above are left as they are, so a second pass
                ' changes nothing.
                If Asc(Mid(TxtSecond.Text, m, 1)) < 128 Then
                    v = Asc(Mid(TxtSecond.Text, m, 1)) + 128
                    Mid(TxtSecond.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    Sub crypt2()
        'protect the other line
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(TxtThird.Text)
                If Asc(Mid(TxtThird.Text, m, 1)) < 128 Then
                    v = Asc(Mid(TxtThird.Text, m, 1)) + 128
                    Mid(TxtThird.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Sub crypt3()
        '3th crypting for the url
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(txtfourth.Text)
                If Asc(Mid(txtfourth.Text, m, 1)) < 128 Then
                    v = Asc(Mid(txtfourth.Text, m, 1)) + 128
                    Mid(txtfourth.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Sub decrypt()
        'decrypt the login
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(TxtSecond.Text)
                ' Reverses crypt by lowering any code above 128 by 128, e.g. Chr(193) back to "A"
                ' (65); plain characters below 128 pass unchanged.
                If Asc(Mid(TxtSecond.Text, m, 1)) > 128 Then
                    v = Asc(Mid(TxtSecond.Text, m, 1)) - 128
                    Mid(TxtSecond.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Sub decrypt2()
        'decrypt the password
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(TxtThird.Text)
                If Asc(Mid(TxtThird.Text, m, 1)) > 128 Then
                    v = Asc(Mid(TxtThird.Text, m, 1)) - 128
                    Mid(TxtThird.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    Sub decrypt3()
        'decrypt the url
        Dim m As Integer
        Dim v As Integer
        Try
            For m = 1 To Len(txtfourth.Text)
                If Asc(Mid(txtfourth.Text, m, 1)) > 128 Then
                    v = Asc(Mid(txtfourth.Text, m, 1)) - 128
                    Mid(txtfourth.Text, m, 1) = Chr(v)
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each 50 ms tick adds 0.1, so the form reaches full opacity after about 10 ticks, roughly
        ' half a second.
        Me.Opacity = Me.Opacity + 0.1
    End Sub
    Sub fadein()
        Me.Opacity = 0
        ' The timer drives the fade; Timer1_Tick does the stepping.
        Timer1.Interval = 50
        Timer1.Enabled = True
        If Me.Opacity = 100 Then
            Timer1.Enabled = False
        End If

    End Sub

    Sub enterkey()
        '## Save the data into file
        ShowList.Enabled = True
        DeleteItem.Enabled = True
        AddNewItem.Enabled = True
        crypt()
        crypt2()
        crypt3()
        ' The same steps as the toolbar save button, so pressing Enter saves exactly as clicking
        ' Save does.
        saving()
    End Sub

    Private Sub TxtFirst_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFirst.KeyPress
        '## Use the enter key but make it run silent
        If e.KeyChar = ControlChars.Cr Then
            enterkey()
        End If
    End Sub
    Private Sub TxtSecond_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSecond.KeyPress
        '## Use the enter key but make it run silent
        If e.KeyChar = ControlChars.Cr Then
            enterkey()
        End If
    End Sub
    Private Sub Txtthird_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtThird.KeyPress
        '## Use the enter key but make it run silent
        If e.KeyChar = ControlChars.Cr Then
            enterkey()
        End If
    End Sub
    Private Sub Txtfourth_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfourth.KeyPress
        '## Use the enter key but make it run silent
        If e.KeyChar = ControlChars.Cr Then
            enterkey()
        End If
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        Try
            System.Diagnostics.Process.Start("easynote.chm")
        Catch ex As Exception
            MsgBox("The help could not be opened :" + ControlChars.Cr + ex.Message)
        End Try

    End Sub

    Sub datum()
    End Sub

    Private Sub ChangeProgramPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeProgramPasswordToolStripMenuItem.Click
        Dialog1.Show()
    End Sub

    Private Sub HideAllPasswordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideAllPasswordsToolStripMenuItem.Click
        ' The menu item's checked state decides the setting, and the choice is saved at once so
        ' checkpass restores it on the next start.
        If HideAllPasswordsToolStripMenuItem.Checked = True Then
            My.Settings.passchar = True
            TxtThird.PasswordChar = "*"
        Else
            My.Settings.passchar = False
            ' Unmasking only records the setting and opens Dialog2; the box's PasswordChar is not
            ' changed here.
            Dialog2.Show()
        End If
        My.Settings.Save()
    End Sub
    Sub checkpass()
        ' Syncs the menu check mark and the third box's masking with the stored setting.
        If My.Settings.passchar = True Then
            HideAllPasswordsToolStripMenuItem.Checked = True
            TxtThird.PasswordChar = "*"
        Else
            HideAllPasswordsToolStripMenuItem.Checked = False
            TxtThird.PasswordChar = ""
        End If
    End Sub
End Class
