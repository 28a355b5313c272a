''' <summary>MyPokemon menu: Plan with its dialogs, View, Analyze and View Boxes.</summary>
Public Class MyPokemonTests
    ''' <summary>Saves a level 50 Timid Pokemon with Hidden Power (Fire) as Plan_Save does, with ev Att and Speed EVs.</summary>
    Friend Shared Sub Keep(ByVal poke As String, ByVal named As String, ByVal box As Integer, ByVal slot As Integer, Optional ByVal ev As Integer = 0)
        ' When CheckLoad returns True, LoadPokemonNames fills dsPokemon before it is queried
        ' below.
        If CheckLoad(dsPokemon) Then LoadPokemonNames()
        ' Index 0 takes the first matching species; a name with no match throws
        ' IndexOutOfRangeException.
        Dim s As DataRow = dsPokemon.Tables(0).Select("Pokemon = '" & poke & "'")(0)
        ' Only the first of the slash-separated abilities is kept; a value "A/B" gives "A".
        ' Gyarados's "Intimidate" in the Analyze test comes from this.
        Dim c As New PokemonContainer(poke, s("Number"), "Hidden Power", "Thunderbolt", "Surf", "", "Fire", s("Ability").Split("/"c)(0), "Timid", "None")
        c.Type = "Not Specified" : c.Name = named : c.Box = box : c.Slot = slot
        ' ev goes into both Att and Speed, so ev = 252 gives a total of 504, six short of the 510
        ' cap that the TrackEVs test relies on.
        c.Comments = "" : c.Gender = "Male" : c.Level = 50 : c.EVAtt = ev : c.EVSpeed = ev
        c.AddNew()
        ' dsMyPokemon is reloaded, so forms opened afterwards list the new row.
        dsMyPokemon = Database.SelectData("Select * From MyPokemon")
    End Sub

    Private Shared Function Saved(ByVal named As String) As DataRow
        ' The row is read straight from the database, not from dsMyPokemon. SingleOrDefault gives
        ' Nothing when the name is gone, which the rename and delete tests check, and throws if
        ' two rows share it.
        Return Database.SelectData("Select * From MyPokemon").Tables(0).Select("Named = '" & named & "'").SingleOrDefault
    End Function

    Friend Shared Function Pick(ByVal list As ListView, ByVal named As String) As ListViewItem
        ' SubItems(2) holds the given name. Single throws unless exactly one item has it, so a
        ' Pick also proves the list was refreshed.
        Dim item As ListViewItem = list.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(2).Text = named)
        ' Selecting the item is what the form's buttons act on next.
        item.Selected = True
        Return item
    End Function

    Private Shared Function Moves(ByVal p As MyPokemon_Plan) As String()
        Return {p.txtMove1.Text, p.txtMove2.Text, p.txtMove3.Text, p.txtMove4.Text}
    End Function

    <Fact>
    Public Sub ChooseMovesFillsThePlanWithAHiddenPowerType()
        Run(Sub()
                Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
                ' Typing the species fills the basic data and stats lists without pressing
                ' anything.
                p.txtPokemon.Text = "Pikachu"
                Dim taken As New List(Of String), returned As New List(Of String)
                Assert.Equal("Electric", p.lvBasicData.Items(0).SubItems(3).Text)
                Assert.Equal("35", p.lvStats.Items(0).SubItems(1).Text)
                ' Both dialogs are modal, so each handler is registered before the click that
                ' shows its dialog, the inner one inside the outer.
                WhenShown(Of Plan_Choose_Moves)(Sub(c)
                                                    ' Hidden Power asks for a type, and the type is
                                                    ' shown with the move as "Hidden Power - Ice".
                                                    c.lstTMHM.SelectedItem = "Hidden Power"
                                                    WhenShown(Of Plan_Choose_HiddenPower)(Sub(h)
                                                                                              h.cboType.SelectedItem = "Ice"
                                                                                              h.cmdOK.PerformClick()
                                                                                          End Sub)
                                                    c.cmdTMHM.PerformClick()
                                                    c.lstEgg.SelectedItem = "Wish"
                                                    c.cmdEgg.PerformClick()
                                                    ' Learned moves are listed as "level - name"; taking
                                                    ' one moves it out of the list into a slot.
                                                    c.lstLearned.SelectedItem = "26 - Thunderbolt"
                                                    c.cmdLearned.PerformClick()
                                                    c.lstLearned.SelectedItem = "41 - Thunder"
                                                    c.cmdLearned.PerformClick()
                                                    ' This snapshot is taken with Thunder already in
                                                    ' slot 4.
                                                    taken.AddRange(c.lstLearned.Items.Cast(Of String))
                                                    ' Emptying slot 4 returns Thunder to the learned
                                                    ' list, leaving the slot blank.
                                                    c.cmdmove4.PerformClick()
                                                    returned.AddRange(c.lstLearned.Items.Cast(Of String))
                                                    c.cmdOK.PerformClick()
                                                End Sub)
                p.cmdChoose.PerformClick()
                Assert.Equal({"Hidden Power - Ice", "Thunderbolt", "Wish*", ""}, Moves(p))
                ' Taking Thunder leaves Thunder Wave, and putting it back brings back Thunder alone.
                Assert.Contains("08 - Thunder Wave", taken)
                ' Exactly one entry more: Thunder comes back alone.
                Assert.Equal(taken.Count + 1, returned.Count)
                ' Only egg moves, TMs and Hidden Power can be checked for a chain.
                Assert.Equal({True, False, True, False}, {p.cbMove1.Enabled, p.cbMove2.Enabled, p.cbMove3.Enabled, p.cbMove4.Enabled})
                p.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ChooseMovesAgainHidesHiddenPowerButNotTheMoveNamedLikeItsType()
        Run(Sub()
                Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
                p.txtPokemon.Text = "Abra"
                WhenShown(Of Plan_Choose_Moves)(Sub(c)
                                                    c.lstTMHM.SelectedItem = "Hidden Power"
                                                    WhenShown(Of Plan_Choose_HiddenPower)(Sub(h)
                                                                                              ' Psychic is picked because a TM has that same name,
                                                                                              ' so the check below can tell the two apart.
                                                                                              h.cboType.SelectedItem = "Psychic"
                                                                                              h.cmdOK.PerformClick()
                                                                                          End Sub)
                                                    c.cmdTMHM.PerformClick()
                                                    c.cmdOK.PerformClick()
                                                End Sub)
                p.cmdChoose.PerformClick()
                Dim tms As New List(Of Object)
                WhenShown(Of Plan_Choose_Moves)(Sub(c)
                                                    ' While Hidden Power fills slot 1 it is missing from
                                                    ' the TM list, but the Psychic TM stays.
                                                    tms.AddRange(c.lstTMHM.Items.Cast(Of Object))
                                                    ' Taking it out of its slot offers it again.
                                                    c.cmdmove1.PerformClick()
                                                    ' Only the Hidden Power added after emptying slot 1
                                                    ' is collected, so Assert.Single proves the first
                                                    ' list had none.
                                                    tms.AddRange(c.lstTMHM.Items.Cast(Of Object).Where(Function(m) m = "Hidden Power"))
                                                    ' Cancel leaves the plan's moves as they were.
                                                    c.cmdCancel.PerformClick()
                                                End Sub)
                p.cmdChoose.PerformClick()
                Assert.Contains("Psychic", tms)
                Assert.Single(tms, "Hidden Power")
                p.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub StrWeakAndFindOpenOnThePlannedSpecies()
        Run(Sub()
                Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
                p.txtPokemon.Text = "Gyarados"
                p.cmdViewStrWeak.PerformClick()
                ' Child finds the form that the button opened among the main form's children.
                Dim sw = Child(Of Charts_StrWeak)()
                ' The chart opens already set to the planned species, under its new number #53.
                Assert.Equal("Gyarados - #53", sw.cboPokemon.Text)
                p.cmdFind.PerformClick()
                Dim sl = Child(Of Search_Location)()
                Assert.StartsWith("R/S/E: Sootopolis City", sl.txtLocation.Text)
                sl.Close()
                sw.Close()
                p.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesThePlanIntoAnEmptyBoxSlot()
        Dim shown = Messages(Sub()
                                 ' Box 11 slot 1 is taken first, so the Save dialog must refuse
                                 ' it.
                                 Keep("Pikachu", "Save Blocker", 11, 1)
                                 Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
                                 p.txtPokemon.Text = "Pikachu"
                                 p.txtPersonality.Text = "Timid"
                                 p.txtHoldItem.Text = "Light Ball"
                                 p.txtMove1.Text = "Double-Edge"
                                 Dim slots As New List(Of Object), dialog As Plan_Save = Nothing
                                 WhenShown(Of Plan_Save)(Sub(s)
                                                             dialog = s
                                                             s.txtNamed.Text = "Save Sparky"
                                                             s.cboType.SelectedItem = "Special Sweeper"
                                                             s.cboGender.SelectedItem = "Female"
                                                             s.numLevel.Text = "50"
                                                             ' A SpA value of 40 is stored as 31.
                                                             s.numSpA.Text = "40"
                                                             s.numEVSpA.Text = "252"
                                                             WhenShown(Of MyPokemon_ViewBoxes)(Sub(b)
                                                                                                   b.cboBox.SelectedItem = 11
                                                                                                   ' Raise calls the picture box's OnClick as a mouse
                                                                                                   ' click would. Choosing the taken slot 1 gives the
                                                                                                   ' "Please select an empty box!" message, and slot 2
                                                                                                   ' is accepted.
                                                                                                   Raise(b.pb1, "OnClick", EventArgs.Empty)
                                                                                                   b.cmdChoose.PerformClick()
                                                                                                   Raise(b.pb2, "OnClick", EventArgs.Empty)
                                                                                                   b.cmdChoose.PerformClick()
                                                                                               End Sub)
                                                             s.cmdChooseBoxSlot.PerformClick()
                                                             ' The slot list is captured after the choice, so it
                                                             ' should leave out the taken slot 1.
                                                             slots.AddRange(s.cboSlot.Items.Cast(Of Object))
                                                             slots.Add(s.cboBox.Text & "/" & s.cboSlot.Text)
                                                             s.cmdSave.PerformClick()
                                                         End Sub)
                                 p.cmdSave.PerformClick()
                                 ' A dialog left to the finalizer, with a message box shown over it, ends the program under Mono.
                                 GC.Collect() : GC.WaitForPendingFinalizers()
                                 ' Save must dispose its dialog rather than leave it to the
                                 ' finalizer.
                                 Assert.True(dialog.IsDisposed)
                                 ' The slot list offers no 1, since that slot is already taken.
                                 Assert.DoesNotContain(1, slots)
                                 Assert.Equal("11/2", slots.Last)
                                 Dim row As DataRow = Saved("Save Sparky")
                                 Assert.Equal({"Pikachu", "Special Sweeper", "Female", "Static", "Timid", "Light Ball"}, {row("Pokemon"), row("Type"), row("Gender"), row("Ability"), row("Personality"), row("HoldItem")})
                                 ' Box 11, slot 2, level 50, SpA cut to 31, and 252 EVs in SpA.
                                 Assert.Equal({11, 2, 50, 31, 252}, {CInt(row("Box")), CInt(row("Slot")), CInt(row("Level")), CInt(row("SpA")), CInt(row("EVSpA"))})
                                 Assert.Equal("Double-Edge", row("Move1"))
                                 p.Close()
                             End Sub)
        ' Exactly two messages, in this order: the refusal, then the save.
        Assert.Equal({"Please select an empty box!", "Save successful!"}, shown.ToArray)
    End Sub

    ''' <summary>Chooses moves for a plan of poke, checks the first and finds chains of two.</summary>
    Private Shared Function FindChain(ByVal choose As Action(Of Plan_Choose_Moves), Optional ByVal poke As String = "Bulbasaur") As String
        ' Returns the Find Chain results text for a two-step chain on the first move. The plan and
        ' result forms are closed before it returns.
        Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
        p.txtPokemon.Text = poke
        WhenShown(Of Plan_Choose_Moves)(Sub(c)
                                            choose(c)
                                            c.cmdOK.PerformClick()
                                        End Sub)
        p.cmdChoose.PerformClick()
        ' Only the first move is checked, so chains are sought for that move alone.
        p.cbMove1.Checked = True
        p.cmdFindChain.PerformClick()
        Dim fc = Child(Of Plan_Find_Chain)()
        fc.rbTwo.Checked = True
        fc.cmdFind.PerformClick()
        ' The text is stored in the function's result before the form closes.
        FindChain = fc.txtResults.Text
        fc.Close()
        p.Close()
    End Function

    <Fact>
    Public Sub FindChainListsParentsThatPassTheEggMove()
        Run(Sub()
                Dim found As String = FindChain(Sub(c)
                                                    c.lstEgg.SelectedItem = "Petal Dance"
                                                    c.cmdEgg.PerformClick()
                                                End Sub)
                ' Results begin with a header naming the species and the checked moves.
                Assert.StartsWith("The following chains are for Bulbasaur with move(s): Petal Dance", found)
                ' Each chain reads "parent (move - Lv.level) > child".
                Assert.Contains("Oddish (Petal Dance - Lv.39) > Bulbasaur", found)
                ' A parent that learns the move at another level in FR/LG shows both levels.
                found = FindChain(Sub(c)
                                      c.lstEgg.SelectedItem = "Belly Drum"
                                      c.cmdEgg.PerformClick()
                                  End Sub, "Charmander")
                ' For Snorlax: Lv.15 in R/S/E and Lv.13 in F/L, both inside one pair of brackets.
                Assert.Contains("Snorlax (Belly Drum - Lv.15 (R/S/E), Belly Drum - Lv.13 (F/L)) > Charmander", found)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindChainLeavesOutFemaleOnlyFathers()
        Run(Sub()
                Dim found As String = FindChain(Sub(c)
                                                    c.lstEgg.SelectedItem = "Bite"
                                                    c.cmdEgg.PerformClick()
                                                End Sub, "Charmander")
                ' Only the prefix is checked, so Totodile's level is not pinned.
                Assert.Contains("Totodile (Bite - Lv.", found)
                ' Kangaskhan and Nidoran F learn Bite but cannot father an egg.
                Assert.DoesNotContain("Kangaskhan", found)
                Assert.DoesNotContain("NidoranF", found)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindChainForHiddenPowerStartsFromWhoGotTheTM()
        Run(Sub()
                ' Find asks which Pokemon got the TM. The handler is registered first and answers
                ' Oddish, which begins the chain.
                WhenShown(Of Plan_Chain_Choose)(Sub(c)
                                                    c.txtPokemon.Text = "Oddish"
                                                    c.cmdChoose.PerformClick()
                                                End Sub)
                Dim found As String = FindChain(Sub(c)
                                                    c.lstTMHM.SelectedItem = "Hidden Power"
                                                    ' OK keeps the dialog's preset Hidden Power type.
                                                    WhenShown(Of Plan_Choose_HiddenPower)(Sub(h) h.cmdOK.PerformClick())
                                                    c.cmdTMHM.PerformClick()
                                                End Sub)
                ' The starred move marks Oddish as the one that got it by TM.
                Assert.Contains("Oddish (Hidden Power*) > Bulbasaur", found)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindChainRefusesAMoveNoEggStageLearns()
        Dim shown = Messages(Sub()
                                 Dim p = OpenChild(Of MyPokemon_Plan)(mainForm.miMyPokemon_Plan)
                                 p.txtPokemon.Text = "Venusaur"
                                 WhenShown(Of Plan_Choose_Moves)(Sub(c)
                                                                     c.lstTMHM.SelectedItem = "Earthquake"
                                                                     c.cmdTMHM.PerformClick()
                                                                     c.cmdOK.PerformClick()
                                                                 End Sub)
                                 p.cmdChoose.PerformClick()
                                 p.cbMove1.Checked = True
                                 p.cmdFindChain.PerformClick()
                                 ' When the move cannot be bred, no Find Chain form opens; only
                                 ' the message below appears.
                                 Assert.Empty(mainForm.MdiChildren.OfType(Of Plan_Find_Chain))
                                 p.Close()
                             End Sub)
        ' The message is split over two lines by Environment.NewLine.
        Assert.Equal({"Move(s) Earthquake cannot be gotten by prior" & Environment.NewLine & "evolutions that hatch from eggs, and thus cannot be bred."}, shown.ToArray)
    End Sub

    <Fact>
    Public Sub ViewEditSavesTheChangesThroughPlan()
        Dim shown = Messages(Sub()
                                 ' Box 0 and slot 0 are kept through the edit and checked again
                                 ' after saving.
                                 Keep("Pikachu", "Edit Pika", 0, 0)
                                 Dim v = OpenChild(Of MyPokemon_View)(mainForm.miMyPokemon_View)
                                 Pick(v.lvData, "Edit Pika")
                                 ' Edit opens the plan already loaded with the saved Pokemon.
                                 v.cmdEdit.PerformClick()
                                 Dim p = Child(Of MyPokemon_Plan)()
                                 ' The plan shows new number #156 and the move with its stored
                                 ' type.
                                 Assert.Equal({"Pikachu - #156", "Hidden Power - Fire"}, {p.cboPokemon.Text, p.txtMove1.Text})
                                 WhenShown(Of Plan_Save)(Sub(s)
                                                             s.txtNamed.Text = "Edit Pika 2"
                                                             s.numLevel.Text = "60"
                                                             s.cmdSave.PerformClick()
                                                         End Sub)
                                 p.cmdSave.PerformClick()
                                 ' A successful save closes the plan.
                                 Assert.True(p.IsDisposed)
                                 ' The old name is gone, so the row was updated in place rather
                                 ' than copied.
                                 Assert.Null(Saved("Edit Pika"))
                                 Dim row As DataRow = Saved("Edit Pika 2")
                                 Assert.Equal({0, 0, 60}, {CInt(row("Box")), CInt(row("Slot")), CInt(row("Level"))})
                                 ' The type is stored in its own HPType column, not in Move1.
                                 Assert.Equal({"Hidden Power", "Fire"}, {row("Move1"), row("HPType")})
                                 Pick(v.lvData, "Edit Pika 2")
                                 v.Close()
                             End Sub)
        ' An update shows "Update successful!" rather than the new-save message.
        Assert.Equal({"Update successful!"}, shown.ToArray)
    End Sub

    <Fact>
    Public Sub TrackEVsStopsAt510AndSetIVsSaves()
        Dim shown = Messages(Sub()
                                 ' Att 252 plus Speed 252 gives 504, so only 6 more fit under 510.
                                 Keep("Pikachu", "Track Pika", 0, 0, 252)
                                 Dim v = OpenChild(Of MyPokemon_View)(mainForm.miMyPokemon_View)
                                 Pick(v.lvData, "Track Pika")
                                 ' Golem gives 3 Def, 12 with both bonuses; only 6 fit under 510.
                                 Dim boxes As String() = Nothing
                                 WhenShown(Of Plan_TrackEVs)(Sub(t)
                                                                 t.txtChooseName.Text = "Golem"
                                                                 t.cbBoth.Checked = True
                                                                 ' Adding Golem with both bonuses gives the first two
                                                                 ' messages in the list below.
                                                                 t.cmdAdd.PerformClick()
                                                                 ' A stat over 255 is cut to 255, and the total follows the cut value.
                                                                 t.txtEVDef.Text = "300"
                                                                 boxes = {t.txtEVDef.Text, t.txtEVTotal.Text}
                                                                 t.cmdDone.PerformClick()
                                                             End Sub)
                                 v.cmdTrack.PerformClick()
                                 ' The cut value counts in the total: 252 + 252 + 255 = 759.
                                 Assert.Equal({"255", "759"}, boxes)
                                 ' The saved Def stays 6, the amount added within the cap.
                                 Assert.Equal(6, CInt(Saved("Track Pika")("EVDef")))
                                 Pick(v.lvData, "Track Pika")
                                 WhenShown(Of Plan_SetIVs)(Sub(s)
                                                               s.txtLevel.Text = "70"
                                                               ' A Speed of 40 is stored as 31.
                                                               s.txtSpeed.Text = "40"
                                                               s.cmdSave.PerformClick()
                                                           End Sub)
                                 v.cmdSetIV.PerformClick()
                                 Dim row As DataRow = Saved("Track Pika")
                                 Assert.Equal({70, 31, 6}, {CInt(row("Level")), CInt(row("Speed")), CInt(row("EVDef"))})
                                 ' Saving back does not store the Hidden Power type View shows with the move.
                                 Assert.Equal("Hidden Power", row("Move1"))
                                 Pick(v.lvData, "Track Pika")
                                 ' View shows the move again with the type, "Hidden Power - Fire".
                                 Assert.Equal("Hidden Power - Fire", v.lvMoves.Items(0).Text)
                                 v.Close()
                             End Sub)
        ' Five messages in the order they appear: two on Add, two on typing 300, and one on saving
        ' the IVs.
        Assert.Equal({"You can no longer get any EVs because you have reached the max of 510!", "Total EV points cannot exceed 510!", "No more than 255 EVs can be assigned to each stat!", "Total EV points cannot exceed 510!", "Update successful!"}, shown.ToArray)
    End Sub

    <Fact>
    Public Sub ViewDeleteRemovesThePokemonOnlyOnYes()
        Dim shown = Messages(Sub()
                                 Keep("Raichu", "Delete Rai", 0, 0)
                                 Dim v = OpenChild(Of MyPokemon_View)(mainForm.miMyPokemon_View)
                                 Pick(v.lvData, "Delete Rai")
                                 ' Answer is still OK, so this first confirmation is not a Yes and
                                 ' the row stays.
                                 v.cmdDelete.PerformClick()
                                 Assert.NotNull(Saved("Delete Rai"))
                                 Answer = DialogResult.Yes
                                 Try
                                     v.cmdDelete.PerformClick()
                                 Finally
                                     ' Answer is reset in Finally so later message boxes in other
                                     ' tests get OK again.
                                     Answer = DialogResult.OK
                                 End Try
                                 Assert.Null(Saved("Delete Rai"))
                                 Assert.DoesNotContain("Delete Rai", v.lvData.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text))
                                 v.Close()
                             End Sub)
        ' Two message boxes across both Delete clicks.
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub AnalyzeGivesTheTeamsWeaknessesAndCoverage()
        Run(Sub()
                Keep("Pikachu", "Team Pika", 0, 0)
                Keep("Gyarados", "Team Gyara", 0, 0)
                Dim a = OpenChild(Of MyPokemon_Analyzer)(mainForm.miMyPokemon_Analyze)
                For Each named As String In {"Team Pika", "Team Gyara"}
                    Pick(a.lvData, named)
                    ' Each member is picked and moved into the selected list one at a time.
                    a.cmdSelect.PerformClick()
                Next
                Assert.Equal(2, a.lvSelected.Items.Count)
                a.cmdAnalyze.PerformClick()
                ' Electric hits Gyarados (Water/Flying) four times over. "(1)" counts the team
                ' members with that weakness.
                Assert.Equal({"Electric (1)"}, a.lst4xW.Items.Cast(Of String))
                ' Ground against Pikachu and Rock against Gyarados, each doubled for one member.
                Assert.Equal({"Ground (1)", "Rock (1)"}, a.lst2xW.Items.Cast(Of String))
                ' Gyarados's Flying type makes it immune to Ground.
                Assert.Equal({"Ground (1)"}, a.lstImmune.Items.Cast(Of String))
                ' Each member is listed as species (type) - "name" @ item, with the ability on the
                ' next line.
                Assert.Contains("Gyarados (Not Specified) - ""Team Gyara"" @ None" & vbCrLf & "Intimidate", a.txtAnalysis.Text)
                Assert.Contains("Effective vs. Bug, Fire, Flying, Grass, Ground, Ice, Rock, Steel, Water", a.txtAnalysis.Text)
                a.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewBoxesMoveToRemoveAndEdit()
        Dim shown = Messages(Sub()
                                 Keep("Pikachu", "Box Pika", 13, 1)
                                 Keep("Raichu", "Box Rai", 13, 2)
                                 Dim b = OpenChild(Of MyPokemon_ViewBoxes)(mainForm.miMyPokemon_Caught)
                                 b.cboBox.SelectedItem = 13
                                 ' A Tag holds "slot,number" for a taken slot and just "slot" for
                                 ' an empty one: Pikachu #156 in 1, Raichu #157 in 2.
                                 Assert.Equal({"1,156", "2,157", "3"}, {CStr(b.pb1.Tag), CStr(b.pb2.Tag), CStr(b.pb3.Tag)})
                                 ' Yes answers every confirmation the moves and the removal ask
                                 ' for.
                                 Answer = DialogResult.Yes
                                 Try
                                     ' Onto a taken slot the two swap; onto an empty one it just moves.
                                     Raise(b.pb1, "OnClick", EventArgs.Empty) : b.cmdMoveTo.PerformClick() : Raise(b.pb2, "OnClick", EventArgs.Empty)
                                     ' After the swap Raichu is in slot 1, so this moves Raichu to
                                     ' the empty slot 4.
                                     Raise(b.pb1, "OnClick", EventArgs.Empty) : b.cmdMoveTo.PerformClick() : Raise(b.pb4, "OnClick", EventArgs.Empty)
                                     ' Slot 2 now holds Pikachu, which is removed from the box.
                                     Raise(b.pb2, "OnClick", EventArgs.Empty) : b.cmdRemove.PerformClick()
                                 Finally
                                     Answer = DialogResult.OK
                                 End Try
                                 Assert.Equal({"1", "2", "3", "4,157"}, {CStr(b.pb1.Tag), CStr(b.pb2.Tag), CStr(b.pb3.Tag), CStr(b.pb4.Tag)})
                                 ' Removing keeps the row and sets its Box and Slot to 0.
                                 Assert.Equal({0, 0}, {CInt(Saved("Box Pika")("Box")), CInt(Saved("Box Pika")("Slot"))})
                                 Assert.Equal({13, 4}, {CInt(Saved("Box Rai")("Box")), CInt(Saved("Box Rai")("Slot"))})
                                 Raise(b.pb4, "OnClick", EventArgs.Empty)
                                 b.cmdEdit.PerformClick()
                                 Dim p = Child(Of MyPokemon_Plan)()
                                 Assert.Equal("Raichu - #157", p.cboPokemon.Text)
                                 WhenShown(Of Plan_Save)(Sub(s)
                                                             ' Choosing slot 5 in the Save dialog moves Raichu
                                                             ' there.
                                                             s.cboSlot.SelectedItem = 5
                                                             s.cmdSave.PerformClick()
                                                         End Sub)
                                 p.cmdSave.PerformClick()
                                 ' The box view updates at once: slot 4 is empty and slot 5 holds
                                 ' #157.
                                 Assert.Equal({"4", "5,157"}, {CStr(b.pb4.Tag), CStr(b.pb5.Tag)})
                                 b.Close()
                             End Sub)
        ' Seven message boxes across the moves, the removal and the save.
        Assert.Equal(7, shown.Count)
    End Sub
End Class
