''' <summary>
''' Hosts each tool window as an MDI child and tracks it in allForms, whose order matches the items
''' of the Window menu one for one, so a menu item's index picks out its form. Menu handlers build a
''' form and pass it to NewForm, which configures it, shows it and registers it. CloseForm and the
''' close-all handlers unregister forms and disable the Edit, Window and Close All menus once none
''' remain. The Edit menu works on currentForm, the child last shown or picked, reading and writing
''' its per-control colours and its background image. On load the form reads the Settings table,
''' migrates the database when the stored version differs from _Version, prepares the session keys
''' and, once the check marker is old enough, fetches a remote text file to look for a newer
''' release.
''' </summary>
Public Class ParentForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Open child forms in the order they were shown. Index i here must match item i of miWindow,
    ''' because WindowEvent uses a menu item's Index to find its form and CloseForm removes both at
    ''' the same position.
    ''' </summary>
    Private allForms As New System.Collections.ArrayList
    ''' <summary>
    ''' Program version. CheckVersion compares it as text against the remote file, and
    ''' CheckVersionUpdate compares it as a number against the value stored in the Settings row
    ''' whose Index is 5.
    ''' </summary>
    Private _Version As Double = 3.02#
    ''' <summary>
    ''' The child that every Edit menu action targets. It stays Nothing until the first NewForm, so
    ''' each Edit handler checks for Nothing before using it.
    ''' </summary>
    Private WithEvents currentForm As BaseForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Windows Event for Currnet selected Form "
    ''' <summary>
    ''' Lets other code change which child the Edit menu acts on. The setter only swaps the
    ''' reference; it does not activate or raise the form.
    ''' </summary>
    Friend Property CurrentTopForm() As BaseForm
        Get
            Return currentForm
        End Get
        Set(ByVal Value As BaseForm)
            currentForm = Value
        End Set
    End Property
    ''' <summary>
    ''' Click handler shared by every Window menu item that NewForm adds. The clicked item's Index
    ''' is its position in miWindow, and that position is used directly as the index into allForms.
    ''' For example, clicking the third item brings allForms(2) forward, restores it from minimized
    ''' or maximized to Normal, and makes it the Edit target.
    ''' </summary>
    Private Sub WindowEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' allForms holds Object, so BringToFront and WindowState are late-bound calls here. A
            ' bad cast or an out-of-range index is caught below and only logged.
            allForms.Item(CType(sender, System.Windows.Forms.MenuItem).Index).BringToFront()
            allForms.Item(CType(sender, System.Windows.Forms.MenuItem).Index).WindowState = FormWindowState.Normal
            currentForm = allForms.Item(CType(sender, System.Windows.Forms.MenuItem).Index)
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Unregisters a form by matching GetID rather than by reference. It removes the entry at the
    ''' same index from both allForms and miWindow so the two lists stay aligned. If no entry
    ''' matches, nothing is removed.
    ''' </summary>
    Public Sub CloseForm(ByRef theForm As BaseForm)
        Try
            Dim i As Integer
            For i = 0 To allForms.Count - 1
                Select Case CType(allForms(i), BaseForm).GetID
                    Case Is = theForm.GetID
                        allForms.RemoveAt(i)
                        Me.miWindow.MenuItems.RemoveAt(i)
                        ' IDs are expected to be unique, so the loop stops at the first match.
                        ' This also avoids reading past the end of the list, which is now shorter.
                        Exit For
                End Select
            Next
            ' Once the last child is gone, the ID counter starts again at 1 and the menus that
            ' need a target form are disabled. NewForm turns them back on.
            If allForms.Count = 0 Then
                uniqueID = 1
                miEdit.Enabled = False
                miWindow.Enabled = False
                miFile_CloseAll.Enabled = False
            End If
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes every registered child except the one whose GetID matches theform.
    ''' </summary>
    Friend Sub CloseAllButMe(ByVal theform As BaseForm)
        Try
            ' Walks backwards. If closing a form removes its entry from allForms, the lower
            ' indices still to be visited keep pointing at the same forms.
            For i As Integer = allForms.Count - 1 To 0 Step -1
                If Not CType(allForms(i), BaseForm).GetID = theform.GetID Then
                    allForms.Item(i).close()
                End If
            Next
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Single entry point for showing a tool window. It enables the menus that need a child and
    ''' makes the new form the Edit target. It fixes the border, disables maximizing, centres the
    ''' form and attaches it to this MDI parent before showing it. The form is then appended to
    ''' allForms, and a Window menu item titled with GetTitle is appended at the same position. Any
    ''' exception is logged; a failure partway through can leave the form shown but not registered.
    ''' </summary>
    Public Sub NewForm(ByVal theForm As BaseForm)
        Try
            miFile_CloseAll.Enabled = True
            miEdit.Enabled = True
            miWindow.Enabled = True
            currentForm = theForm
            currentForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            currentForm.MaximizeBox = False
            currentForm.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            ' MdiParent must be set before Show so that the form opens inside this window rather
            ' than as a separate top-level window.
            currentForm.MdiParent = Me

            currentForm.Show()
            currentForm.BringToFront()
            allForms.Add(CType(currentForm, BaseForm))
            ' Added last so that the new menu item's Index equals the form's index in allForms,
            ' which WindowEvent relies on.
            Me.miWindow.MenuItems.Add(currentForm.GetTitle(), New System.EventHandler(AddressOf WindowEvent))
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub
#Region " File Menu Item "
    Private Sub miFile_Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFile_Settings.Click
        NewForm(New Settings)
    End Sub
    ''' <summary>
    ''' Closes the children from last to first, for the same index reason as CloseAllButMe.
    ''' </summary>
    Private Sub miFile_CloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFile_CloseAll.Click
        For i As Integer = allForms.Count - 1 To 0 Step -1
            allForms.Item(i).Close()
        Next
        ' Disables Close All and Edit straight away, even if closing a child did not run
        ' CloseForm.
        miFile_CloseAll.Enabled = False
        miEdit.Enabled = False
    End Sub
    Private Sub miFile_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miFile_Exit.Click
        Me.Close()
    End Sub
#End Region
#Region " Edit Menu Item "
    ''' <summary>
    ''' Lets the user pick an image file and makes it the current child's background. The dialog
    ''' opens in the folder the form last stored with SetBackGroundLocation.
    ''' </summary>
    Private Sub miEdit_Form_BG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Form_BG.Click
        If Not currentForm Is Nothing Then
            ' Saved so it can be restored in Finally. A file dialog can change the process's
            ' current directory, and this form opens Check.txt, Pokemon.mdb and Update.mdb by
            ' relative path.
            Dim currentDirectory As String = System.Environment.CurrentDirectory
            ofBackGround.InitialDirectory = currentForm.GetBackGroundLocation
            ofBackGround.Filter = "*.jpg;*.gif;*.bmp;*.png|*.jpg;*.gif;*.bmp;*.png"
            Try
                ' Continues only when the user pressed OK and a non-empty file name came back.
                ' Cancel leaves the current background as it is.
                If ofBackGround.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not (ofBackGround.FileName Is Nothing) AndAlso ofBackGround.FileName <> "" Then
                    ' The bitmap is built before anything is changed. If the file cannot be
                    ' loaded, the exception goes to the log and the stored location and the
                    ' current image stay as they were.
                    Dim i As System.Drawing.Image = New System.Drawing.Bitmap(ofBackGround.FileName)
                    currentForm.SetBackGroundLocation(ofBackGround.FileName)
                    ' Keeps a reference to the old image, swaps in the new one and only then
                    ' disposes the old one, so the form never holds a disposed image.
                    Dim oldImage As System.Drawing.Image = currentForm.BackgroundImage
                    currentForm.BackgroundImage = i
                    If Not oldImage Is Nothing Then oldImage.Dispose()
                End If
            Catch ex As Exception
                Common.LogError(ex)
            Finally
                System.Environment.CurrentDirectory = currentDirectory
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Removes the background and stores an empty location, so the next image dialog has no
    ''' remembered folder.
    ''' </summary>
    Private Sub miEdit_Form_ClrBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Form_ClrBG.Click
        If Not currentForm Is Nothing Then
            currentForm.BackgroundImage = Nothing
            currentForm.SetBackGroundLocation("")
        End If
    End Sub
    ''' <summary>
    ''' Colour handler pattern used by every BC and FC item below: preload the dialog with the
    ''' current colour, show it, then pass the result to SetNewColor(foreColor, backColor, key). The
    ''' other colour of the pair is passed back unchanged. The dialog result is not checked. Because
    ''' Color was preloaded, Cancel normally leaves it at the current value, so the call simply
    ''' reapplies the existing colours.
    ''' </summary>
    Private Sub miEdit_Form_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Form_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.BackColor
            cdColors.ShowDialog()
            ' Back colour edit: the first argument keeps the current fore colour and the second
            ' takes the picked colour.
            currentForm.SetNewColor(currentForm.ForeColor, cdColors.Color, "Form")
        End If
    End Sub
    Private Sub miEdit_Form_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Form_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.ForeColor
            cdColors.ShowDialog()
            ' Fore colour edit: the picked colour goes in the first argument and the current back
            ' colour in the second.
            currentForm.SetNewColor(cdColors.Color, currentForm.BackColor, "Form")
        End If
    End Sub
    ''' <summary>
    ''' Saves the form colours through SaveColor. Note that SaveColor takes the key first and then
    ''' back before fore, the reverse of SetNewColor's colour order.
    ''' </summary>
    Private Sub miEdit_Form_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Form_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("Form", currentForm.BackColor, currentForm.ForeColor)
        End If
    End Sub

    ''' <summary>
    ''' Button colours are read and written through the key "Button" rather than the form's own
    ''' BackColor and ForeColor. The same pattern follows for the keys ComboBox, ListBox, ListView,
    ''' ListViewAlt, TextBoxE and TextBoxD.
    ''' </summary>
    Private Sub miEdit_Button_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Button_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("Button")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("Button"), cdColors.Color, "Button")
        End If
    End Sub
    Private Sub miEdit_Button_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Button_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("Button")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("Button"), "Button")
        End If
    End Sub
    Private Sub miEdit_Button_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Button_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("Button", currentForm.GetControlBackColor("Button"), currentForm.GetControlForeColor("Button"))
        End If
    End Sub

    Private Sub miEdit_Combo_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Combo_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("ComboBox")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("ComboBox"), cdColors.Color, "ComboBox")
        End If
    End Sub
    Private Sub miEdit_Combo_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Combo_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("ComboBox")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("ComboBox"), "ComboBox")
        End If
    End Sub
    Private Sub miEdit_Combo_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_Combo_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("ComboBox", currentForm.GetControlBackColor("ComboBox"), currentForm.GetControlForeColor("ComboBox"))
        End If
    End Sub

    Private Sub miEdit_ListBox_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListBox_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("ListBox")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("ListBox"), cdColors.Color, "ListBox")
        End If
    End Sub
    Private Sub miEdit_ListBox_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListBox_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("ListBox")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("ListBox"), "ListBox")
        End If
    End Sub
    Private Sub miEdit_ListBox_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListBox_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("ListBox", currentForm.GetControlBackColor("ListBox"), currentForm.GetControlForeColor("ListBox"))
        End If
    End Sub

    Private Sub miEdit_ListView_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListView_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("ListView")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("ListView"), cdColors.Color, "ListView")
        End If
    End Sub
    Private Sub miEdit_ListView_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListView_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("ListView")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("ListView"), "ListView")
        End If
    End Sub
    ''' <summary>
    ''' "ListViewAlt" is a separate colour pair with its own back and fore entries. It has no save
    ''' item of its own; the ListView save item writes it.
    ''' </summary>
    Private Sub miEdit_ListView_AltBC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListView_AltBC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("ListViewAlt")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("ListViewAlt"), cdColors.Color, "ListViewAlt")
        End If
    End Sub
    Private Sub miEdit_ListView_AltFC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListView_AltFC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("ListViewAlt")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("ListViewAlt"), "ListViewAlt")
        End If
    End Sub
    ''' <summary>
    ''' One save action stores both the ListView pair and the ListViewAlt pair.
    ''' </summary>
    Private Sub miEdit_ListView_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_ListView_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("ListView", currentForm.GetControlBackColor("ListView"), currentForm.GetControlForeColor("ListView"))
            currentForm.SaveColor("ListViewAlt", currentForm.GetControlBackColor("ListViewAlt"), currentForm.GetControlForeColor("ListViewAlt"))
        End If
    End Sub

    Private Sub miEdit_TextBoxE_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxE_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("TextBoxE")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("TextBoxE"), cdColors.Color, "TextBoxE")
        End If
    End Sub
    Private Sub miEdit_TextBoxE_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxE_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("TextBoxE")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("TextBoxE"), "TextBoxE")
        End If
    End Sub
    Private Sub miEdit_TextBoxE_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxE_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("TextBoxE", currentForm.GetControlBackColor("TextBoxE"), currentForm.GetControlForeColor("TextBoxE"))
        End If
    End Sub

    Private Sub miEdit_TextBoxD_BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxD_BC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlBackColor("TextBoxD")
            cdColors.ShowDialog()
            currentForm.SetNewColor(currentForm.GetControlForeColor("TextBoxD"), cdColors.Color, "TextBoxD")
        End If
    End Sub
    Private Sub miEdit_TextBoxD_FC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxD_FC.Click
        If Not currentForm Is Nothing Then
            cdColors.Color = currentForm.GetControlForeColor("TextBoxD")
            cdColors.ShowDialog()
            currentForm.SetNewColor(cdColors.Color, currentForm.GetControlBackColor("TextBoxD"), "TextBoxD")
        End If
    End Sub
    Private Sub miEdit_TextBoxD_SC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_TextBoxD_SC.Click
        If Not currentForm Is Nothing Then
            currentForm.SaveColor("TextBoxD", currentForm.GetControlBackColor("TextBoxD"), currentForm.GetControlForeColor("TextBoxD"))
        End If
    End Sub
    ''' <summary>
    ''' Runs each save item's Click handler in turn, so the saving code lives in one place per key.
    ''' Each handler checks currentForm itself, so with no child open nothing is saved.
    ''' </summary>
    Private Sub miEdit_SaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEdit_SaveAll.Click
        miEdit_Form_SC.PerformClick()
        miEdit_Button_SC.PerformClick()
        miEdit_Combo_SC.PerformClick()
        miEdit_ListBox_SC.PerformClick()
        miEdit_ListView_SC.PerformClick()
        miEdit_TextBoxE_SC.PerformClick()
        miEdit_TextBoxD_SC.PerformClick()
    End Sub
#End Region
#Region " Calculate Menu Item "
    ''' <summary>
    ''' Each of the following menu handlers creates a new instance of its form on every click, so
    ''' the same tool can be open several times, each with its own Window menu entry.
    ''' </summary>
    Private Sub miCalculate_IV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_IV.Click
        NewForm(New Calculate_IV)
    End Sub
    Private Sub miCalculate_Stats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_Stats.Click
        NewForm(New Calculate_Stats)
    End Sub
    Private Sub miCalculate_HiddenPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_HiddenPower.Click
        NewForm(New Calculate_Hidden_Power)
    End Sub
    Private Sub miCalculate_Damage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_Damage.Click
        NewForm(New Calculate_Damage)
    End Sub
    Private Sub miCalculate_Experience_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_Experience.Click
        NewForm(New Calculate_Experience)
    End Sub
    Private Sub miCalculate_SB_URA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCalculate_SB_URA.Click
        NewForm(New Calculate_SB_URA)
    End Sub

#End Region
#Region " My Pokemon Menu Item "
    Private Sub miMyPokemon_Plan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMyPokemon_Plan.Click
        NewForm(New MyPokemon_Plan)
    End Sub
    Private Sub miMyPokemon_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMyPokemon_View.Click
        NewForm(New MyPokemon_View)
    End Sub
    Private Sub miMyPokemon_Analyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMyPokemon_Analyze.Click
        NewForm(New MyPokemon_Analyzer)
    End Sub
    Private Sub miMyPokemon_Caught_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMyPokemon_Caught.Click
        NewForm(New MyPokemon_ViewBoxes)
    End Sub
#End Region
#Region " Search Pokemon Menu Item "
    Private Sub miSearch_ByParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_ByParameters.Click
        NewForm(New Search_Parameters)
    End Sub
    Private Sub miSearch_ForLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_ForLocation.Click
        NewForm(New Search_Location)
    End Sub
    Private Sub miSearch_ByEVs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_ByEVs.Click
        NewForm(New Search_EV)
    End Sub
    Private Sub miSearch_Moves_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_Moves.Click
        NewForm(New Search_Moves)
    End Sub
    Private Sub miSearch_TMsHMs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_TMsHMs.Click
        NewForm(New Search_TMHM)
    End Sub
    Private Sub miSearch_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_Items.Click
        NewForm(New Search_Items)
    End Sub
    Private Sub miSearch_Abilities_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_Abilities.Click
        NewForm(New Search_Abilities)
    End Sub
    Private Sub miSearch_TrainerBattles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch_TrainerBattles.Click
        NewForm(New Search_Trainers)
    End Sub
#End Region
#Region " Charts Menu Item "
    Private Sub miCharts_GraphicalStrWeak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCharts_GraphicalStrWeak.Click
        NewForm(New Charts_GraphStrWeakChart)
    End Sub
    Private Sub miCharts_StrWeak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCharts_StrWeak.Click
        NewForm(New Charts_StrWeak)
    End Sub
    Private Sub miCharts_Personality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCharts_Personality.Click
        NewForm(New Charts_Personality)
    End Sub
#End Region
#Region " Other Menu Item "
    Private Sub mi_Other_Pokedex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mi_Other_Pokedex.Click
        NewForm(New Other_Pokedex)
    End Sub
    Private Sub miOther_BerryCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOther_BerryCal.Click
        NewForm(New Other_Berries)
    End Sub
    Private Sub miOther_ExpChartTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOther_ExpChartTE.Click
        NewForm(New Other_ExpChart)
    End Sub
#End Region
#Region "AddOns"
    Private Sub miAddOns_Ciros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAddOns_Ciros.Click
        NewForm(New CirosPokemonMaker)
    End Sub
#End Region
#Region " Quiz Menu Item "
    Private Sub miQuiz_Take_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miQuiz_Take.Click
        NewForm(New Quiz_TakeIt)
    End Sub
    Private Sub miQuiz_Scores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miQuiz_Scores.Click
        NewForm(New Quiz_Scores)
    End Sub
#End Region
#Region " Help Menu Item "
    Private Sub miHelp_FAQs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelp_FAQs.Click
        NewForm(New Help_FAQ)
    End Sub
    Private Sub miHelp_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelp_About.Click
        NewForm(New Help_About)
    End Sub
    Private Sub miHelp_Links_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelp_Links.Click
        NewForm(New Help_Links)
    End Sub
    Private Sub miHelp_Disclaimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miHelp_Disclaimer.Click
        ' Shown as a plain message box; it is not registered in allForms.
        MsgBox("Disclaimer:  I am in no way affiliated with Nintendo. " & vbCrLf & "Pokémon and all its trademarks belong to Nintendo." & vbCrLf & "The information in this program may not be 100% accurate.", MsgBoxStyle.Information)
    End Sub
#End Region

    ''' <summary>
    ''' Tells every open instance of the box-view form to reload its boxes. It does nothing when
    ''' none is open. The method is public so other code can trigger a refresh across windows.
    ''' </summary>
    Public Sub UpdatePokemonBoxes()

        For X As Integer = 0 To allForms.Count - 1

            ' Tested by type rather than by ID because several box views may be open at once.
            If TypeOf allForms(X) Is Pokemon3._0.MyPokemon_ViewBoxes Then
                Dim MyBox As MyPokemon_ViewBoxes = allForms(X)
                MyBox.ReloadBoxes()
            End If

        Next

    End Sub


    ''' <summary>
    ''' Same refresh pattern for every open MyPokemon_View, calling ReloadPage on each one.
    ''' </summary>
    Public Sub UpdateViewMyPokemon()

        For X As Integer = 0 To allForms.Count - 1

            If TypeOf allForms(X) Is Pokemon3._0.MyPokemon_View Then
                Dim Vpkmn As MyPokemon_View = allForms(X)
                Vpkmn.ReloadPage()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Start-up order matters. dsSettings must be filled before CheckVersionUpdate reads it.
    ''' Session keys are added before the user can open forms. The online check runs last. All steps
    ''' share one Try, so an exception in an earlier step skips the later ones and is only logged.
    ''' </summary>
    Private Sub ParentForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dsSettings = Database.SelectData("Select * From Settings")
            CheckVersionUpdate()
            SetupSessionVariables()
            CheckVersion()
        Catch ex As Exception
            Common.LogError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks for a newer release only when the marker file Check.txt is missing or its creation
    ''' time plus 5 days falls before today's midnight. For example, a marker created on day 1 at
    ''' 10:00 gives day 6 at 10:00. That is later than day 6 at 00:00, so the check is skipped on
    ''' day 6; it runs on day 7. The marker is then replaced whether or not the download worked.
    ''' </summary>
    Public Sub CheckVersion()
        If Not System.IO.File.Exists("Check.txt") OrElse Date.Compare(System.IO.File.GetCreationTime("Check.txt").AddDays(5), Today) < 0 Then
            Try
                Dim strURL As String = "http://www.dralaro.example/version.txt"
                Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(strURL)
                Dim responseStream As System.IO.Stream = request.GetResponse.GetResponseStream
                Dim responseStreamReader As New System.IO.StreamReader(responseStream)

                Dim versionText As String = responseStreamReader.ReadToEnd
                responseStreamReader.Close()
                responseStream.Close()
                ' The invariant culture formats 3.02 as "3.02" whatever the user's locale. The
                ' notice is shown whenever the downloaded text does not begin with that string.
                If Not versionText.StartsWith(_Version.ToString(System.Globalization.CultureInfo.InvariantCulture)) Then MsgBox("A new update is available at http://www.dralaro.example/!", MsgBoxStyle.Exclamation)

            Catch ex As Exception
            End Try

            ' Deletes and recreates the empty marker file so the next check waits again. File
            ' errors are ignored, so the check would simply run again on the next start.
            Try
                If System.IO.File.Exists("Check.txt") Then System.IO.File.Delete("Check.txt")
                Dim fs As System.IO.FileStream = System.IO.File.Create("Check.txt")
                fs.Close()
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The Settings row with Index 5 holds the version the database was last migrated for. If that
    ''' row is missing, or its value differs from _Version, UpdateDatabase runs and the stored value
    ''' is then set to _Version.
    ''' </summary>
    Private Sub CheckVersionUpdate()
        Dim tmpDataView As New DataView(dsSettings.Tables(0))
        tmpDataView.RowFilter = "Index = 5"
        If tmpDataView.Count = 0 Then
            UpdateDatabase()
            Dim OleDbCommand As New OleDb.OleDbCommand
            ' The version is written by string concatenation. Any failure of this write is
            ' ignored.
            OleDbCommand.CommandText = "Update Settings Set [Value] = '" & _Version & "' Where [Index] = 5"
            Try
                Database.UpdateData(OleDbCommand)
            Catch
            End Try
        ElseIf CDbl(tmpDataView.Item(0).Item("Value")) <> _Version Then
            ' Must be read before UpdateDatabase, which deletes Update.mdb after copying it. The
            ' new version is written only when the update file was there, so a launch without it
            ' leaves the old version stored and the migration is tried again next time.
            Dim hasUpdateFile As Boolean = System.IO.File.Exists("Update.mdb")
            UpdateDatabase()
            Dim OleDbCommand As New OleDb.OleDbCommand
            OleDbCommand.CommandText = "Update Settings Set [Value] = '" & _Version & "' Where [Index] = 5"
            If hasUpdateFile Then Database.UpdateData(OleDbCommand)
        End If
    End Sub
    ''' <summary>
    ''' Replaces Pokemon.mdb with Update.mdb while keeping the user's Settings values, berries and
    ''' saved entries. If Update.mdb is absent it only shows an error and changes nothing.
    ''' </summary>
    Private Sub UpdateDatabase()
        MsgBox("Updating database...")
        ' All three tables are read into memory before the file swap below, so their rows can be
        ' written back into the new file afterwards.
        Dim dtSettings As DataTable = Database.SelectData("Select * From Settings").Tables(0)
        Dim dtBerries As DataTable = Database.SelectData("Select * From MyBerries").Tables(0)
        Dim dtPokemon As DataTable = Database.SelectData("Select * From MyPokemon").Tables(0)

        If System.IO.File.Exists("Update.mdb") Then
            System.IO.File.Delete("Pokemon.mdb")
            System.IO.File.Copy("Update.mdb", "Pokemon.mdb")
            System.IO.File.Delete("Update.mdb")
            Dim OleDbCommand As New OleDb.OleDbCommand
            ' Empties MyPokemon and MyBerries in the copied file so that the reinserted user rows
            ' do not sit beside whatever rows the update file shipped with.
            OleDbCommand.CommandText = "Delete from MyPokemon"
            Database.DeleteData(OleDbCommand)
            OleDbCommand = New OleDb.OleDbCommand
            OleDbCommand.CommandText = "Delete from MyBerries"
            Database.DeleteData(OleDbCommand)

            Dim LoadBar As New LoadingBar
            ' The progress bar maximum is the total number of rows to be copied back, and each row
            ' advances it by one step.
            LoadBar.pbLoad.Maximum = dtSettings.Rows.Count + dtBerries.Rows.Count + dtPokemon.Rows.Count
            LoadBar.Show()
            Dim X As Integer
            For X = 0 To dtSettings.Rows.Count - 1
                OleDbCommand = New OleDb.OleDbCommand
                ' Settings rows are restored only by updating rows whose Index already exists in
                ' the new file; an index missing from the new file is not added. Concatenating ""
                ' turns a DBNull Value into an empty string. A failed row is skipped silently.
                OleDbCommand.CommandText = "Update Settings Set [Value] = @Value Where [Index] = @Index"
                OleDbCommand.Parameters.AddWithValue("@Value", dtSettings.Rows(X).Item("Value") & "")
                OleDbCommand.Parameters.AddWithValue("@Index", dtSettings.Rows(X).Item("Index"))
                Try
                    Database.UpdateData(OleDbCommand)
                Catch
                End Try
                LoadBar.pbLoad.PerformStep()
            Next

            For X = 0 To dtBerries.Rows.Count - 1
                OleDbCommand = New OleDb.OleDbCommand
                ' Inserts by column position. This requires MyBerries in the new file to have the
                ' same five columns in the same order as the old file's first five.
                OleDbCommand.CommandText = "Insert Into MyBerries Values (@Route, @Loc, @Berry, @Plant, @Water)"
                OleDbCommand.Parameters.Add("@Route", OleDb.OleDbType.VarChar).Value = dtBerries.Rows(X).Item(0)
                OleDbCommand.Parameters.Add("@Loc", OleDb.OleDbType.VarChar).Value = dtBerries.Rows(X).Item(1)
                OleDbCommand.Parameters.Add("@Berry", OleDb.OleDbType.VarChar).Value = dtBerries.Rows(X).Item(2)
                OleDbCommand.Parameters.Add("@Plant", OleDb.OleDbType.VarChar).Value = dtBerries.Rows(X).Item(3)
                OleDbCommand.Parameters.Add("@Water", OleDb.OleDbType.VarChar).Value = dtBerries.Rows(X).Item(4)
                Database.InsertData(OleDbCommand)
                LoadBar.pbLoad.PerformStep()
            Next

            ' Each saved row is copied field by field, by position 0 to 28, into a
            ' PokemonContainer whose AddNew writes it back. A change to the MyPokemon column order
            ' must be matched here.
            Dim pkmnContainer As PokemonContainer
            For X = 0 To dtPokemon.Rows.Count - 1
                pkmnContainer = New PokemonContainer
                pkmnContainer.Pokemon = dtPokemon.Rows(X).Item(0)
                pkmnContainer.Number = dtPokemon.Rows(X).Item(1)
                pkmnContainer.Type = dtPokemon.Rows(X).Item(2)
                pkmnContainer.Name = dtPokemon.Rows(X).Item(3)
                pkmnContainer.Box = dtPokemon.Rows(X).Item(4)
                pkmnContainer.Slot = dtPokemon.Rows(X).Item(5)
                pkmnContainer.Move1 = dtPokemon.Rows(X).Item(6)
                pkmnContainer.Move2 = dtPokemon.Rows(X).Item(7)
                pkmnContainer.Move3 = dtPokemon.Rows(X).Item(8)
                pkmnContainer.Move4 = dtPokemon.Rows(X).Item(9)
                pkmnContainer.HPType = dtPokemon.Rows(X).Item(10)
                pkmnContainer.Comments = dtPokemon.Rows(X).Item(11)
                pkmnContainer.Gender = dtPokemon.Rows(X).Item(12)
                pkmnContainer.Ability = dtPokemon.Rows(X).Item(13)
                pkmnContainer.Personality = dtPokemon.Rows(X).Item(14)
                pkmnContainer.HoldItem = dtPokemon.Rows(X).Item(15)
                pkmnContainer.Level = dtPokemon.Rows(X).Item(16)
                pkmnContainer.HP = dtPokemon.Rows(X).Item(17)
                pkmnContainer.Att = dtPokemon.Rows(X).Item(18)
                pkmnContainer.Def = dtPokemon.Rows(X).Item(19)
                pkmnContainer.SpA = dtPokemon.Rows(X).Item(20)
                pkmnContainer.SpD = dtPokemon.Rows(X).Item(21)
                pkmnContainer.Speed = dtPokemon.Rows(X).Item(22)
                pkmnContainer.EVHP = dtPokemon.Rows(X).Item(23)
                pkmnContainer.EVAtt = dtPokemon.Rows(X).Item(24)
                pkmnContainer.EVDef = dtPokemon.Rows(X).Item(25)
                pkmnContainer.EVSpA = dtPokemon.Rows(X).Item(26)
                pkmnContainer.EVSpD = dtPokemon.Rows(X).Item(27)
                pkmnContainer.EVSpeed = dtPokemon.Rows(X).Item(28)
                pkmnContainer.AddNew()
                LoadBar.pbLoad.PerformStep()
            Next
            LoadBar.Close()

            MsgBox("Update successful!", MsgBoxStyle.Exclamation)
        Else
            MsgBox("Cannot update...  Missing Update.mdb!", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Registers each session key with a Nothing value at start-up, so code that later reads or
    ''' replaces these entries finds the keys already present.
    ''' </summary>
    Private Sub SetupSessionVariables()
        Common.Session.Add("HiddenPower", Nothing)
        Common.Session.Add("Moves", Nothing)
        Common.Session.Add("MyPokemon", Nothing)
        Common.Session.Add("ChooseMoves", Nothing)
        Common.Session.Add("BreedingMoves", Nothing)
        Common.Session.Add("SelectedPokemon", Nothing)
        Common.Session.Add("SavePokemon", Nothing)
        Common.Session.Add("BoxMode", Nothing)
        Common.Session.Add("SelectedBoxSlot", Nothing)
        Common.Session.Add("EditMyPokemon", Nothing)
        Common.Session.Add("SearchParam", Nothing)
        Common.Session.Add("PokeTM", Nothing)
        Common.Session.Add("MoveSearch", Nothing)
    End Sub


End Class
