''' <summary>
''' Drives the main window through its startup and menus on a fresh temporary data folder.
''' StartFolder builds that folder, writes the "sample" data set with AddDataSet and, if asked, a
''' LastFile.txt, then makes it the current directory; MainWindow or a test then creates
''' frmMainMenu, whose Load opens the remembered data set. Each test runs inside a Dialogs scope: it
''' checks Messages, and its OnWindow handler answers each window that is shown, so menu clicks do
''' not block. Tests that call frmMainMenu.Main act through a Timer, because Main only returns once
''' the window closes.
''' </summary>
Public Class StartTests
    ''' <summary>A start folder holding RalvovanData with the data set "sample" and, when given, a remembered file.</summary>
    Private Shared Function StartFolder(remembered As String) As String
        ' A GUID in "N" form gives each call its own folder, so no test sees files left by
        ' another.
        Dim s = Path.Combine(Path.GetTempPath(), "ralvovan-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(s, "RalvovanData"))
        ' DataPath keeps a trailing backslash; AddDataSet trims it before combining paths.
        DataPath = Path.Combine(s, "RalvovanData") & "\"
        AddDataSet("sample", New DataVar("Group", {1, 2, 3}), New DataVar("Score", {7, 8, 9, 10}))
        ' With Nothing no LastFile.txt exists at all, which is the no-remembered-file case the
        ' start test needs.
        If remembered IsNot Nothing Then File.WriteAllText(Path.Combine(s, "LastFile.txt"), remembered)
        ' The start test finds LastFile.txt in this folder after the window closes, so it must be
        ' the current directory before the window starts.
        ChDir(s)
        Return s
    End Function

    ''' <summary>
    ''' Joins status items 1, 3 and 5 with "|"; with "sample" open this gives "2|4|Test data": two
    ''' variables, four cases from Score, and the header description.
    ''' </summary>
    Private Shared Function Status(m As frmMainMenu) As String
        Dim items = m.Controls.OfType(Of StatusStrip)().First().Items
        Return items(1).Text & "|" & items(3).Text & "|" & items(5).Text
    End Function

    ''' <summary>Shows the main window as the menus use it (Load runs), answering its dialogs.</summary>
    Private Shared Function MainWindow() As frmMainMenu
        ' Remembering "sample" lets Load open sample.hdr without showing the file picker.
        StartFolder("sample")
        Dim m As New frmMainMenu()
        ' Show runs Load, which opens the remembered file before the test touches any menu.
        m.Show()
        Return m
    End Function

    <Fact>
    Public Sub StartOpensTheRememberedFileAndRemembersItAtClose()
        Dim s = StartFolder("sample")
        Dim title As String = Nothing, bar As String = Nothing
        ' Main blocks in its message loop, so this timer is the only way to act on the window; it
        ' polls every 50 ms.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim m = Application.OpenForms.OfType(Of frmMainMenu)().FirstOrDefault()
                               ' Early ticks can come before the form exists or is shown; those
                               ' ticks are ignored.
                               If m Is Nothing OrElse Not m.Visible Then Return
                               ' The timer is stopped before Close so that no later tick acts on a
                               ' closing form.
                               t.Stop()
                               title = m.Text
                               bar = Status(m)
                               ' Setting CurrentFile before Close shows that closing stores the
                               ' current name: "other.hdr" is saved as "other".
                               CurrentFile = "other.hdr"
                               m.Close()
                           End Sub
        t.Start()
        Using d As New Dialogs()
            frmMainMenu.Main()
            Assert.Empty(d.Messages)
        End Using
        ' The timer outlives Main's loop, so it is disposed only after Main has returned.
        t.Dispose()
        Assert.EndsWith("Open File: sample.hdr", title)
        Assert.Equal("2|4|Test data", bar)
        Assert.Equal(Path.Combine(s, "RalvovanData") & "\", DataPath)
        Assert.Equal("other", File.ReadAllText(Path.Combine(s, "LastFile.txt")))
    End Sub

    <Fact>
    Public Sub OpenCancelledAndCloseFile()
        Using d As New Dialogs(), m = MainWindow()
            ' Every window is cancelled, so the Open dialog must leave the title and the open file
            ' unchanged.
            d.OnWindow = Sub(w) w.DialogResult = DialogResult.Cancel
            Dim title = m.Text
            m.mnuFileOpen.PerformClick()
            Assert.Equal(title, m.Text)
            Assert.Equal("sample.hdr", CurrentFile)
            ' Closing clears CurrentFile to "", removes the name from the title and resets the
            ' status to "0|0|".
            m.mnuFileClose.PerformClick()
            Assert.Equal("", CurrentFile)
            Assert.DoesNotContain("sample", m.Text)
            Assert.Equal("0|0|", Status(m))
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutRememberedFileOrWithAGoneOneAsksForOne()
        ' Nothing means no LastFile.txt exists; "gone" names a data set that is not in the folder.
        ' Both must end in the file picker.
        For Each remembered In {Nothing, "gone"}
            StartFolder(remembered)
            ' A plain New frmMainMenu is used here because MainWindow would remember "sample".
            Using d As New Dialogs(), m As New frmMainMenu()
                Dim asked As Form = Nothing
                d.OnWindow = Sub(w)
                                 asked = w
                                 w.DialogResult = DialogResult.Cancel
                             End Sub
                m.Show()
                Assert.NotNull(asked)
                Assert.Equal("", CurrentFile)
                Assert.Equal("0|0|", Status(m))
                Assert.Empty(d.Messages)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub EveryMenuItemOpensItsForm()
        Using d As New Dialogs(), m = MainWindow()
            ' These items are not checked for a window: the file items are covered by the other
            ' tests, and the last four are the graph choices checked in GraphItemsCheckOneAnother.
            Dim skip = {m.mnuFileOpen, m.mnuFileClose, m.mnuFilePrint, m.mnuExit, m.MenuItem21, m.MenuItem24, m.MenuItem25, m.MenuItem26}
            Dim opened As New List(Of String)
            d.OnWindow = Sub(w)
                             opened.Add(w.GetType().Name)
                             w.DialogResult = DialogResult.Cancel
                         End Sub
            Dim leaves As New List(Of MenuItem)
            ' Recursive walk that collects every leaf item and skips "-" separators.
            Dim walk As Action(Of Menu) = Sub(mi)
                                              For Each c As MenuItem In mi.MenuItems
                                                  If c.MenuItems.Count > 0 Then walk(c) Else If c.Text <> "-" Then leaves.Add(c)
                                              Next
                                          End Sub
            walk(m.Menu)
            Dim missing As New List(Of String)
            For Each item In leaves
                If skip.Contains(item) Then Continue For
                ' A click counts as handled if it shows a window or a message, such as a trial
                ' refusal.
                Dim before = opened.Count + d.Messages.Count
                item.PerformClick()
                If opened.Count + d.Messages.Count = before Then missing.Add(item.Text)
            Next
            Assert.Empty(missing)
            ' The joined names are the failure message, so a shortfall below 60 shows which forms
            ' did open.
            Assert.True(opened.Count >= 60, String.Join(",", opened))
            For Each f In {"frmBinomial", "frmDescriptive", "frmOperatingCharacteristics", "frmCreateNewVariables", "frmEditVariables", "frmEditHeader", "frmDeleteFile", "frmMultipleRegression", "frmWilcoxonTwoSample"}
                Assert.Contains(f, opened)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MainWindowIsEnabledAfterAFormsOwnCloseButton()
        StartFolder("sample")
        Dim enabled = False, closed = False
        ' Two timers are needed: opener runs once the main window is visible, and closer presses
        ' the Descriptive form's own Exit button.
        Dim opener As New Timer With {.Interval = 50}, closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of frmDescriptive)().FirstOrDefault()
                                    If f Is Nothing OrElse Not f.Visible Then Return
                                    closer.Stop()
                                    f.btnExit.PerformClick()
                                End Sub
        AddHandler opener.Tick, Sub()
                                    Dim m = Application.OpenForms.OfType(Of frmMainMenu)().FirstOrDefault()
                                    If m Is Nothing OrElse Not m.Visible Then Return
                                    opener.Stop()
                                    ' closer starts before the menu click, so it can find
                                    ' frmDescriptive once that form is visible; enabled is read
                                    ' after the click returns.
                                    closer.Start()
                                    m.mnuDescriptive.PerformClick()
                                    enabled = m.Enabled
                                    m.mnuExit.PerformClick()
                                    closed = m.IsDisposed
                                    ' If Exit did not dispose the window, ExitThread ends Main's
                                    ' loop so the test does not hang, and closed stays False.
                                    If Not closed Then Application.ExitThread()
                                End Sub
        opener.Start()
        frmMainMenu.Main()
        opener.Dispose()
        closer.Dispose()
        Assert.True(enabled)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub GraphItemsCheckOneAnother()
        Using d As New Dialogs(), m = MainWindow()
            ' Clicking item k must set GraphType to k + 1 and leave only that item checked; for
            ' example, items(2) gives GraphType 3 and only index 2 checked.
            Dim items = {m.MenuItem21, m.MenuItem24, m.MenuItem25, m.MenuItem26}
            For k = 0 To 3
                items(k).PerformClick()
                Assert.Equal(k + 1, GraphType)
                Assert.Equal({k}, Enumerable.Range(0, 4).Where(Function(i) items(i).Checked).ToArray())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AddEditAndEditHeaderEndAtTheTrialRefusalAfterTheirChecks()
        ' t9 becomes the open file, with the variables Score and Weight.
        WriteDataSet("t9", New DataVar("Score", {1, 2}), New DataVar("Weight", {3, 4}))
        Const refusal = "New data files cannot be created with trial version."
        Using d As New Dialogs()
            Dim a As New frmCreateNewVariables()
            a.Show()
            ' "Score" clashes with an existing variable and is rejected; "Height" passes the check
            ' and reaches the trial refusal.
            a.txtName.Text = "Score"
            a.btnAdd.PerformClick()
            a.txtName.Text = "Height"
            a.btnAdd.PerformClick()
            Dim ev As New frmEditVariables()
            ev.Show()
            ' Selecting index 1 loads Weight into the name box; renaming it to "Score" clashes
            ' with the other variable, while "Mass" reaches the refusal.
            ev.cmbVariables.SelectedIndex = 1
            Assert.Equal("Weight", ev.txtName.Text)
            ev.txtName.Text = "Score"
            ev.btnSave.PerformClick()
            ev.txtName.Text = "Mass"
            ev.btnSave.PerformClick()
            Dim eh As New frmEditHeader()
            eh.Show()
            Assert.Equal("Guest", eh.txtCreator.Text)
            ' An empty description fails the creator-and-description check; "Changed" passes it
            ' and is refused.
            eh.txtDescription.Text = ""
            eh.btnSave.PerformClick()
            eh.txtDescription.Text = "Changed"
            eh.btnSave.PerformClick()
            Assert.Equal({"Enter a name that no variable of this file has.", refusal,
                          "Enter a name that no other variable of this file has.", refusal,
                          "Enter a creator and a description.", refusal}, d.Messages)
        End Using
        ' The header file on disk must not gain the refused variable.
        Assert.DoesNotContain("Height", File.ReadAllText(DataPath.TrimEnd("\"c) & "/t9.hdr"))
    End Sub

    <Fact>
    Public Sub DeleteFileAsksFirst()
        ' t10 is the open file; gone is added beside it without changing CurrentFile.
        Dim folder = WriteDataSet("t10", New DataVar("Score", {1}))
        AddDataSet("gone", New DataVar("Score", {2}))
        ' The two results answer the two delete confirmations in turn: No first, then Yes.
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes), f As New frmDeleteFile()
            f.Show()
            ' The list starts with the open file selected.
            Assert.Equal("t10.hdr", f.lstFiles.SelectedItem)
            f.lstFiles.SelectedItem = "gone.hdr"
            ' The first confirmation is answered No, so both files of gone remain.
            f.btnDelete.PerformClick()
            Assert.True(File.Exists(Path.Combine(folder, "gone.dat")))
            ' The second is answered Yes, which removes both gone.hdr and gone.dat and drops the
            ' entry from the list, while the open file stays t10.hdr.
            f.btnDelete.PerformClick()
            Assert.False(File.Exists(Path.Combine(folder, "gone.hdr")) Or File.Exists(Path.Combine(folder, "gone.dat")))
            Assert.Equal({"t10.hdr"}, f.lstFiles.Items.Cast(Of String)())
            Assert.Equal("t10.hdr", CurrentFile)
        End Using
    End Sub
End Class
