'## What the main window does, driven through Form1 and the forms it opens, as the program joins them
<Assembly: Apartment(System.Threading.ApartmentState.STA)>

<TestFixture()> _
Public Class FormTests
    ''' <summary>
    ''' Relative to the work folder made in SetUp, so each test gets its own data file in a fresh
    ''' random temp folder, one level up.
    ''' </summary>
    Private Const DataFile As String = "..\sqsrol.rbr"
    ''' <summary>
    ''' A Forms timer ticks on the UI thread, so it still fires while a modal message box blocks the
    ''' test.
    ''' </summary>
    Private WithEvents boxCloser As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Message boxes closed since SetUp; tests assert on it to prove a box was shown.
    ''' </summary>
    Private boxes As Integer

    <SetUp()> _
    Public Sub SetUp()
        '## A fresh working folder and default settings for each test
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "work")
        Directory.CreateDirectory(dir)
        ' Tests write DataFile relative to this folder and expect the program to read it from
        ' there.
        Environment.CurrentDirectory = dir
        ' Drops saved user settings, so each test starts from defaults such as an empty program
        ' password.
        My.Settings.Reset()
        boxes = 0
        boxCloser.Start()
    End Sub

    <TearDown()> _
    Public Sub TearDown()
        boxCloser.Stop()
        ' Setting a My.Forms instance to Nothing disposes it, so the next access builds a new
        ' window.
        My.Forms.Form1 = Nothing
        My.Settings.Reset()
    End Sub

    Private Function Start() As Form1
        '## Start the program again: a new main window, loading the data file and the saved settings
        My.Forms.Form1 = Nothing
        ' Rereads stored settings as a new process would; only values written with Save survive.
        My.Settings.Reload()
        ' Showing raises Form1's Load, where the tests expect the data file and settings to be
        ' applied.
        My.Forms.Form1.Show()
        Return My.Forms.Form1
    End Function

    Private Sub boxCloser_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles boxCloser.Tick
        '## Close and count each message box the program shows
        For Each box As Form In Application.OpenForms
            ' One box is closed per tick and the loop exits at once, because closing changes
            ' OpenForms while it is being enumerated.
            If box.GetType().Name = "MessageBoxForm" Then
                boxes += 1
                box.Close()
                Exit For
            End If
        Next
    End Sub

    Private Sub Enter(ByVal box As TextBox)
        ' OnKeyPress is protected, so reflection raises KeyPress as if Enter had been typed.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onKeyPress.Invoke(box, New Object() {New KeyPressEventArgs(ControlChars.Cr)})
    End Sub

    Private Sub AddEntry(ByVal f As Form1, ByVal name As String, ByVal login As String, ByVal password As String, ByVal url As String)
        ' Fills all four boxes and saves through the toolbar, the same path a user takes.
        f.AddNewItem.PerformClick()
        f.TxtFirst.Text = name
        f.TxtSecond.Text = login
        f.TxtThird.Text = password
        f.txtfourth.Text = url
        f.SaveToolStripButton.PerformClick()
    End Sub

    Private Function Names(ByVal f As Form1) As String
        Dim all As New List(Of String)
        For Each sd As SingleData In f.ShowList.Items
            all.Add(sd.Display)
        Next
        ' Sorting makes the check independent of list order, e.g. "bank,mail,Pass Protect ".
        all.Sort()
        Return String.Join(",", all.ToArray())
    End Function

    Private Sub Pick(ByVal f As Form1, ByVal name As String)
        For Each sd As SingleData In f.ShowList.Items
            ' Selecting an item is expected to fill the text boxes, which the tests then read.
            If sd.Display = name Then f.ShowList.SelectedItem = sd
        Next
    End Sub

    <Test()> _
    Public Sub Start_WithoutDataFile_ShowsFirstRunEntry()
        Dim f As Form1 = Start()
        ' With no data file, a single sample entry is expected, already selected; its name ends
        ' with a space.
        Assert.AreEqual("Pass Protect ", f.TxtFirst.Text)
        Assert.AreEqual("Login", f.TxtSecond.Text)
        Assert.AreEqual("Password", f.TxtThird.Text)
        Assert.AreEqual(0, f.ShowList.SelectedIndex)
    End Sub

    <Test()> _
    Public Sub Start_WithEmptyDataFile_ShowsNoEntry()
        Dim empty As New EasyData
        empty.Save(DataFile)
        Dim f As Form1 = Start()
        Assert.AreEqual(0, f.ShowList.Items.Count)
        Assert.AreEqual("", f.TxtFirst.Text)
    End Sub

    <Test()> _
    Public Sub Start_WithUnreadableDataFile_SaysSoAndStopsBeforeAnySave()
        ' Plain text is no serialized list, so loading fails; the file must stay byte for byte as
        ' written.
        File.WriteAllText(DataFile, "no list")
        Dim f As Form1 = Start()
        Assert.AreEqual(1, boxes)
        Assert.IsFalse(f.Visible)
        Assert.AreEqual("no list", File.ReadAllText(DataFile))
    End Sub

    <Test()> _
    Public Sub AddWithSaveAndEnter_EntriesComeBackUnscrambledAfterRestart()
        Dim f As Form1 = Start()
        AddEntry(f, "mail", "me", "secret", "http://mail.example")
        ' The second entry is not saved by the toolbar: Enter in the password box must save it,
        ' and the list stays locked until then.
        f.AddNewItem.PerformClick()
        Assert.IsFalse(f.ShowList.Enabled)
        Assert.AreEqual("", f.TxtFirst.Text)
        f.TxtFirst.Text = "bank"
        f.TxtSecond.Text = "you"
        f.TxtThird.Text = "pin"
        Enter(f.TxtThird)
        Assert.IsTrue(f.ShowList.Enabled)

        f = Start()
        Assert.AreEqual("bank,mail,Pass Protect ", Names(f))
        Assert.AreEqual(0, f.ShowList.SelectedIndex)
        Assert.AreEqual(f.ShowList.Items(0).Display, f.TxtFirst.Text)
        Pick(f, "bank")
        Assert.AreEqual("you", f.TxtSecond.Text)
        Pick(f, "mail")
        Assert.AreEqual("mail", f.TxtFirst.Text)
        Assert.AreEqual("me", f.TxtSecond.Text)
        Assert.AreEqual("secret", f.TxtThird.Text)
        Assert.AreEqual("http://mail.example", f.txtfourth.Text)
        Dim sd As SingleData = f.ShowList.SelectedItem
        ' The first stored password character is shifted up by 128: "s" (115) is kept as code 243,
        ' while the text box shows it plain.
        Assert.AreEqual(ChrW(AscW("s"c) + 128), sd.ThirdInfo.Chars(0))
    End Sub

    <Test()> _
    Public Sub Edit_SelectedEntryIsUpdatedNotAdded()
        Dim f As Form1 = Start()
        f.TxtSecond.Text = "admin"
        ' With no AddNewItem click, saving overwrites the selected entry, so the restart still
        ' finds one entry.
        f.SaveToolStripButton.PerformClick()
        Assert.AreEqual("admin", f.TxtSecond.Text)

        f = Start()
        Assert.AreEqual(1, f.ShowList.Items.Count)
        Assert.AreEqual("admin", f.TxtSecond.Text)
        Assert.AreEqual("Password", f.TxtThird.Text)
    End Sub

    <Test()> _
    Public Sub Copy_PutsPasswordOnClipboard_NothingWhenEmpty()
        Dim f As Form1 = Start()
        f.Button2.PerformClick()
        Assert.AreEqual("Password", Clipboard.GetText())
        f.TxtThird.Text = ""
        ' Copy with an empty password must leave the clipboard alone, so the earlier text remains.
        f.Button2.PerformClick()
        Assert.AreEqual("Password", Clipboard.GetText())
    End Sub

    Private Function AskDelete(ByVal f As Form1) As deletemessage
        f.DeleteItem.PerformClick()
        ' Form1 stays disabled while the question is open; deletemessage enables it again on
        ' closing.
        Assert.IsFalse(f.Enabled)
        Assert.IsTrue(My.Forms.deletemessage.Visible)
        Return My.Forms.deletemessage
    End Function

    <Test()> _
    Public Sub Delete_No_KeepsEntry_Yes_DeletesAndKeepsOthersScrambled()
        Dim f As Form1 = Start()
        AddEntry(f, "mail", "me", "secret", "")
        Pick(f, "mail")
        AskDelete(f).NoButton.PerformClick()
        Assert.IsTrue(f.Enabled)
        Assert.IsTrue(f.DeleteItem.Enabled)
        Assert.AreEqual("mail,Pass Protect ", Names(f))

        AskDelete(f).YesButton.PerformClick()
        Assert.IsTrue(f.Enabled)
        Assert.AreEqual("Pass Protect ", Names(f))

        f = Start()
        Assert.AreEqual("Pass Protect ", Names(f))
        Dim sd As SingleData = f.ShowList.SelectedItem
        ' The stored login stays scrambled after the delete saves the others, while the text box
        ' shows it plain.
        Assert.AreNotEqual("Login", sd.SecondInfo)
        Assert.AreEqual("Login", f.TxtSecond.Text)
    End Sub

    <Test()> _
    Public Sub Delete_OnlyEntry_StaysGoneAfterRestart()
        Dim f As Form1 = Start()
        ' Saving first makes the data file exist, so the restart proves the empty list was written
        ' rather than the sample entry being recreated.
        f.SaveToolStripButton.PerformClick()
        AskDelete(f).YesButton.PerformClick()
        Assert.AreEqual(0, f.ShowList.Items.Count)
        Assert.AreEqual("", f.TxtFirst.Text)

        f = Start()
        Assert.AreEqual(0, f.ShowList.Items.Count)
    End Sub

    <Test()> _
    Public Sub Delete_DontAskAgain_IsKeptAndSkipsTheQuestion()
        Dim f As Form1 = Start()
        AddEntry(f, "mail", "me", "secret", "")
        Dim ask As deletemessage = AskDelete(f)
        ask.DontAskCheckBox.Checked = True
        ' Closing through the close box still saves the checkbox, and nothing is deleted.
        ask.Close()
        Assert.IsTrue(f.Enabled)
        Assert.AreEqual(2, f.ShowList.Items.Count)

        f = Start()
        ' With the setting saved, delete acts at once: no question, and Form1 stays enabled.
        f.DeleteItem.PerformClick()
        Assert.IsTrue(f.Enabled)
        Assert.AreEqual(1, f.ShowList.Items.Count)
    End Sub

    <Test()> _
    Public Sub ChangeProgramPassword_OnlyWithRightCurrentPassword()
        Dim f As Form1 = Start()
        f.ChangeProgramPasswordToolStripMenuItem.PerformClick()
        Dim d As Dialog1 = My.Forms.Dialog1
        d.TextBox1.Text = "wrong"
        d.TextBox2.Text = "new"
        d.OK_Button.PerformClick()
        Assert.IsTrue(d.Visible)
        Assert.AreEqual("Wrong password", d.Label3.Text)
        ' The default program password is empty, so an empty current password is the right one
        ' below.
        Assert.AreEqual("", My.Settings.programpassword)

        d.TextBox1.Text = ""
        d.OK_Button.PerformClick()
        Assert.IsFalse(d.Visible)
        ' Reloading proves Dialog1 saved the new password, not just set it.
        My.Settings.Reload()
        Assert.AreEqual("new", My.Settings.programpassword)
    End Sub

    Private Sub Unhide(ByVal f As Form1, ByVal password As String)
        f.HideAllPasswordsToolStripMenuItem.PerformClick()
        Dim d As Dialog2 = My.Forms.Dialog2
        d.TextBox1.Text = password
        d.OK_Button.PerformClick()
    End Sub

    <Test()> _
    Public Sub HideAllPasswords_ShowOnlyWithRightPassword_KeptAfterRestart()
        My.Settings.programpassword = "open"
        ' Saved before Start, because Start reloads settings and would drop an unsaved value.
        My.Settings.Save()
        Dim f As Form1 = Start()
        Assert.AreEqual("*"c, f.TxtThird.PasswordChar)
        ' Dialog2 closes even on a wrong password, and its FormClosed keeps passwords hidden.
        Unhide(f, "wrong")
        Assert.IsTrue(f.HideAllPasswordsToolStripMenuItem.Checked)
        Assert.AreEqual("*"c, f.TxtThird.PasswordChar)
        f = Start()
        Assert.AreEqual("*"c, f.TxtThird.PasswordChar)

        Unhide(f, "open")
        ' ChrW(0) as PasswordChar means the password is shown plain.
        Assert.AreEqual(ChrW(0), f.TxtThird.PasswordChar)
        f = Start()
        Assert.IsFalse(f.HideAllPasswordsToolStripMenuItem.Checked)
        Assert.AreEqual(ChrW(0), f.TxtThird.PasswordChar)

        ' Hiding again asks for no password.
        f.HideAllPasswordsToolStripMenuItem.PerformClick()
        Assert.AreEqual("*"c, f.TxtThird.PasswordChar)
    End Sub

    <Test()> _
    Public Sub About_ShowsVersion()
        Dim f As Form1 = Start()
        f.ToolStripLabel2.PerformClick()
        Assert.IsTrue(My.Forms.about.Visible)
        StringAssert.Contains("1.0.0", My.Forms.about.LabelVersion.Text)
        My.Forms.about.OKButton.PerformClick()
        Assert.IsFalse(My.Forms.about.Visible)
    End Sub

    <Test()> _
    Public Sub Help_FileStandsBesidePassExe_AndAFailedHandOffKeepsTheProgram()
        Dim f As Form1 = Start()
        ' The help hand-off is expected to fail here: one message box, and the window stays open.
        f.HelpToolStripButton.PerformClick()
        Assert.IsTrue(f.Visible)
        Assert.AreEqual(1, boxes)
        Dim folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
        Dim head(3) As Byte
        Using fs As New FileStream(Path.Combine(folder, "easynote.chm"), FileMode.Open, FileAccess.Read)
            fs.Read(head, 0, 4)
        End Using
        ' "ITSF" opens every compiled HTML Help file, so this proves a real help file sits beside
        ' the assembly.
        Assert.AreEqual("ITSF", Text.Encoding.ASCII.GetString(head))
    End Sub
End Class
