Imports System.IO

Public Class MainWindowTests
    <Fact>
    Public Sub UpgradeKeepsTheUsersRowsOnceThenMissesUpdateMdb()
        ' Each run gets its own folder, named by a GUID in "N" form (32 hex digits, no dashes), so
        ' repeated or parallel runs never share database files.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pokemon30-upgrade-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        For Each name As String In {"Pokemon.mdb", "Update.mdb"}
            ' Both files start as copies of the Pokemon.mdb beside the test assembly, so
            ' Update.mdb has the same tables as the user's database.
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Pokemon.mdb"), Path.Combine(dir, name))
        Next
        ' Check.txt is the file whose times the version check reads, so the temporary folder needs
        ' one too.
        File.Create(Path.Combine(dir, "Check.txt")).Close()
        Run(Sub()
                ' The current directory, main form, dsSettings and Session are all replaced below;
                ' they are saved here and put back in Finally so later tests see the normal
                ' program.
                Dim home As String = Environment.CurrentDirectory, main As ParentForm = mainForm
                Dim settings As DataSet = dsSettings, keys As SortedList = Session
                Try
                    ' From here on relative names such as "Update.mdb" resolve inside the
                    ' temporary folder, including the File.Exists check after each start.
                    Environment.CurrentDirectory = dir
                    ' The new file brings a setting of its own and a row that the upgrade clears.
                    currentPath = "Update.mdb"
                    ' Settings index 6 exists only in Update.mdb, so finding "new" last in the
                    ' user's Settings afterwards shows that the upgrade copies new settings
                    ' across.
                    Sql("Insert Into Settings Values (@Index, @Value)", 6, "new")
                    NewPokemon("Shipped")
                    currentPath = "Pokemon.mdb"
                    ' Sparky and the Oran berry are the user's own rows, which must survive both
                    ' starts.
                    NewPokemon("Sparky")
                    Sql("Insert Into MyBerries Values (@Route, @Loc, @Berry, @Plant, @Water)", "Route 104", "1", "Oran", "1/1/2026", "1/1/2026")
                    ' Index 0 is set to "N" in the user's file only, so seeing "N" first
                    ' afterwards shows that user values win over Update.mdb's.
                    Sql("Update Settings Set [Value] = @Value Where [Index] = 0", "N")
                    ' Started the way Main does, with Settings from an older version.
                    For Each said As String In {"Update successful!", "Cannot update...  Missing Update.mdb!"}
                        ' The version at index 5 goes back to "3.01" before each start, so each
                        ' start sees an older database and tries the upgrade.
                        Sql("Update Settings Set [Value] = @Value Where [Index] = 5", "3.01")
                        Session = New SortedList
                        mainForm = New ParentForm
                        ' A fresh Session, main form and empty Shown list make the messages and
                        ' keys checked below come from this start alone.
                        Shown.Clear()
                        mainForm.Show()
                        Assert.Equal({"Updating database...", said}, Shown)
                        ' Without Update.mdb the version stays old, so the upgrade is tried again at the next start.
                        Assert.Equal({"N", "N", "Y", "N", "", If(said = "Update successful!", "3.02", "3.01"), "new"}, Sql("Select [Value] From Settings Order By [Index]"))
                        Assert.Equal({"Oran"}, Sql("Select Berry From MyBerries"))
                        Assert.Equal({"Sparky"}, Sql("Select Named From MyPokemon"))
                        Assert.False(File.Exists("Update.mdb"))
                        Assert.True(Session.ContainsKey("MoveSearch"))
                        ' Exit must dispose the form, so the next pass builds a new ParentForm
                        ' rather than reusing this one.
                        mainForm.miFile_Exit.PerformClick()
                        Assert.True(mainForm.IsDisposed)
                    Next
                Finally
                    ' Restoring currentPath matters because NewPokemon and Sql act on whichever
                    ' database it names.
                    Environment.CurrentDirectory = home : currentPath = "Pokemon.mdb"
                    mainForm = main : dsSettings = settings : Session = keys
                End Try
            End Sub)
        ' The folder is deleted recursively only after Run, once the program is back in its own
        ' directory.
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub VersionCheckWaitsFiveDaysThenGoesOnSilentlyOffline()
        ' Check.txt's creation time is the earlier of its change and write times under Mono.
        Run(Sub()
                ' Four days old is inside the five-day wait, so CheckVersion must leave Check.txt
                ' untouched and its creation time stays before today.
                File.SetLastWriteTime("Check.txt", Today.AddDays(-4))
                mainForm.CheckVersion()
                Assert.True(File.GetCreationTime("Check.txt") < Today)
                ' Six days old is past the wait, so the next check goes ahead.
                File.SetLastWriteTime("Check.txt", Today.AddDays(-6))
            End Sub)
        ' Messages catches any message box. None appears even though the check cannot reach the
        ' network.
        Assert.Empty(Messages(Sub() mainForm.CheckVersion()))
        ' A creation time after midnight today shows that the check re-stamped Check.txt, which
        ' restarts the five-day wait.
        Run(Sub() Assert.True(File.GetCreationTime("Check.txt") > Today))
    End Sub

    <Fact>
    Public Sub ErrorsAreLoggedNewestFirstAndShownOnlyWithLoggingOn()
        Dim log As String = Nothing
        Run(Sub()
                ' The path is taken inside Run, so it resolves against the program's directory.
                ' The old log is deleted so the header check starts from nothing.
                log = Path.GetFullPath("ErrorLog.txt")
                File.Delete(log)
            End Sub)
        ' With logging on, each logged error shows exactly one message, and the first one names
        ' the error.
        Assert.Contains("first slip", Messages(Sub() LogError(New Exception("first slip"))).Single())
        Assert.Single(Messages(Sub() LogError(New Exception("second slip"))))
        Dim text As String = File.ReadAllText(log)
        Assert.StartsWith("Please send errors", text)
        ' LastIndexOf returning 0 means the header appears once: the second error goes in after it
        ' rather than adding another header.
        Assert.Equal(0, text.LastIndexOf("Please send errors"))
        ' Newest first: the later error sits above the earlier one.
        Assert.True(text.IndexOf("second slip") < text.IndexOf("first slip"))
        File.Delete(log)
        ' Settings row 2 holds the logging switch, and "N" turns it off.
        Run(Sub() dsSettings.Tables(0).Rows(2)("Value") = "N")
        Try
            ' With logging off, an error shows nothing and writes no file.
            Assert.Empty(Messages(Sub() LogError(New Exception("unlogged slip"))))
            Assert.False(File.Exists(log))
        Finally
            Run(Sub() dsSettings.Tables(0).Rows(2)("Value") = "Y")
        End Try
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndPokemonListsFollowThem()
        Run(Sub()
                Dim s = OpenChild(Of Settings)(mainForm.miFile_Settings)
                Try
                    ' These are the default choices that the Finally block restores for the other
                    ' tests.
                    Assert.True(s.rbPokemon.Checked And s.rbNewNumber.Checked And s.rbLoggingON.Checked And s.rbLogOpenNo.Checked)
                    ' Save starts disabled and is only enabled by a change.
                    Assert.False(s.cmdSave.Enabled)
                    s.rbNumber.Checked = True : s.rbOldNumber.Checked = True
                    s.rbLoggingOff.Checked = True : s.rbLogOpenYes.Checked = True
                    s.cmdSave.PerformClick()
                    ' Rows 0 to 3 hold the four choices: number order "N", old numbers "O",
                    ' logging off "N", open the log "Y".
                    Assert.Equal({"N", "O", "N", "Y"}, Sql("Select [Value] From Settings Where [Index] < 4 Order By [Index]"))
                    ' In old (national) number order, Abra (#63) comes after Poliwrath.
                    Dim items = OpenChild(Of Search_EV)(mainForm.miSearch_ByEVs).cboPokemon.Items
                    Assert.Equal("Abra - #63", items(items.IndexOf("Poliwrath - #62") + 1))
                Finally
                    ' The defaults are saved back even if an assertion failed, since every later
                    ' test reads these settings.
                    s.rbPokemon.Checked = True : s.rbNewNumber.Checked = True
                    s.rbLoggingON.Checked = True : s.rbLogOpenNo.Checked = True
                    s.cmdSave.PerformClick()
                    mainForm.miFile_CloseAll.PerformClick()
                End Try
                ' With the defaults back, Abra leads the list and carries its new number, #39.
                Assert.Equal("Abra - #39", OpenChild(Of Search_EV)(mainForm.miSearch_ByEVs).cboPokemon.Items(0))
                mainForm.miFile_CloseAll.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseAllClosesEveryChildAndDisablesItsMenus()
        Run(Sub()
                OpenChild(Of Settings)(mainForm.miFile_Settings)
                OpenChild(Of Help_About)(mainForm.miHelp_About)
                mainForm.miFile_CloseAll.PerformClick()
                ' After Close All, no child form is left, the Window menu has no entries, and
                ' Edit, Window and Close All itself are disabled.
                Assert.Empty(mainForm.MdiChildren)
                Assert.Empty(mainForm.miWindow.MenuItems)
                Assert.False(mainForm.miEdit.Enabled Or mainForm.miWindow.Enabled Or mainForm.miFile_CloseAll.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditColoursAndBackgroundAreKeptForTheNextOpening()
        ' Unusual colours are used so they cannot match any default button colour by chance.
        Dim back As Drawing.Color = Drawing.Color.FromArgb(10, 20, 200), fore As Drawing.Color = Drawing.Color.FromArgb(250, 240, 5)
        Run(Sub()
                Dim f = OpenChild(Of Calculate_SB_URA)(mainForm.miCalculate_SB_URA), pic As String = Path.GetFullPath("Pics/RS/1.gif")
                ' Choose sets the colour dialog's colour before accepting it, so the button
                ' colours become back and fore.
                Choose(mainForm.miEdit_Button_BC, Sub(d) mainForm.cdColors.Color = back)
                Choose(mainForm.miEdit_Button_FC, Sub(d) mainForm.cdColors.Color = fore)
                ' As a user does: type the picture's folder and open it, then type the picture.
                Choose(mainForm.miEdit_Form_BG, Sub(d)
                                                    Dim name = d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                                    name.Text = Path.GetDirectoryName(pic)
                                                    d.AcceptButton.PerformClick()
                                                    name.Text = pic
                                                End Sub)
                ' Save All stores the edits, so a new instance of the form opens with them.
                mainForm.miEdit_SaveAll.PerformClick()
                f.Close()
                f = OpenChild(Of Calculate_SB_URA)(mainForm.miCalculate_SB_URA)
                ' Colours are compared by ToArgb, because Color equality also compares how the
                ' colour was named.
                Assert.Equal({back.ToArgb, fore.ToArgb}, {f.cmdCalculate.BackColor.ToArgb, f.cmdCalculate.ForeColor.ToArgb})
                Assert.NotNull(f.BackgroundImage)
                ' Clearing the background and then using miEdit_Form_SC leaves the next opening
                ' with no image.
                mainForm.miEdit_Form_ClrBG.PerformClick()
                mainForm.miEdit_Form_SC.PerformClick()
                f.Close()
                f = OpenChild(Of Calculate_SB_URA)(mainForm.miCalculate_SB_URA)
                Assert.Null(f.BackgroundImage)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub WindowEntryBringsItsFormForwardAsTheEditTarget()
        Run(Sub()
                Dim a = OpenChild(Of Help_About)(mainForm.miHelp_About)
                ' FAQ is opened and closed at once, so its Window entry is removed before the
                ' entries are checked.
                OpenChild(Of Help_FAQ)(mainForm.miHelp_FAQs).Close()
                Dim c = OpenChild(Of Settings)(mainForm.miFile_Settings)
                a.WindowState = FormWindowState.Minimized
                ' Entries after a closed form's move up with their forms.
                Dim entries = mainForm.miWindow.MenuItems
                For Each f As Form In New Form() {c, a}
                    ' Settings was opened last, so its entry is last; About's is the one before
                    ' it.
                    Dim entry As MenuItem = entries(entries.Count - If(f Is c, 1, 2))
                    Assert.Equal(f.Text, entry.Text)
                    entry.PerformClick()
                    ' Clicking an entry makes that form the edit target and brings it to the front
                    ' of the MDI client (child index 0).
                    Assert.Same(f, mainForm.CurrentTopForm)
                    Assert.Equal(0, f.Parent.Controls.GetChildIndex(f))
                Next
                ' Choosing the minimised About form from the Window menu also restores it to
                ' Normal.
                Assert.Equal(FormWindowState.Normal, a.WindowState)
                a.Close()
                c.Close()
            End Sub)
    End Sub

    ''' <summary>Clicks the menu item and answers the colour or file dialog it shows with OK (a file dialog's Open), once the choice is made in it.</summary>
    Private Shared Sub Choose(ByVal menu As MenuItem, ByVal choice As Action(Of Form))
        ' The handler is registered before the click, because the click shows the dialog modally
        ' and does not return until it closes.
        WhenShown(Of Form)(Sub(d)
                               choice(d)
                               ' A colour dialog has no accept button, so setting DialogResult
                               ' closes it with OK. A file dialog's Open button is clicked so its
                               ' own handling runs.
                               If d.AcceptButton Is Nothing Then d.DialogResult = DialogResult.OK Else d.AcceptButton.PerformClick()
                           End Sub)
        menu.PerformClick()
    End Sub

    ''' <summary>Runs SQL with values on the program's database; a Select gives its first column.</summary>
    Private Shared Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As String()
        ' The program's own OleDbCommand, whose name is ambiguous here with System.Data's.
        Dim cmd As Object = Activator.CreateInstance(GetType(Database).GetMethod("UpdateData").GetParameters()(0).ParameterType, text)
        For Each v As Object In values
            ' Every parameter is named "@v"; OleDb binds by position, so values must come in the
            ' order their placeholders appear in text.
            cmd.Parameters.AddWithValue("@v", v)
        Next
        ' Any text not starting with "Select" runs through UpdateData and returns Nothing.
        If Not text.StartsWith("Select") Then UpdateData(cmd) : Return Nothing
        ' Only the first column of each row comes back, as strings in row order.
        Return CType(SelectData(cmd), DataSet).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray
    End Function

    Private Shared Sub NewPokemon(ByVal name As String)
        ' Only the name differs between calls. AddNew writes into whichever database currentPath
        ' names, which is how the upgrade test puts one row in each file.
        Dim p As New PokemonContainer("Pikachu", 25, "Thunderbolt", "None", "None", "None", "None", "Static", "Hardy", "None")
        p.Type = "Attacker" : p.Name = name : p.Comments = "" : p.Gender = "M"
        p.AddNew()
    End Sub
End Class
