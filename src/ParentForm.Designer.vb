Partial Class ParentForm
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents miFile As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate As System.Windows.Forms.MenuItem
    Friend WithEvents miMyPokemon As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch As System.Windows.Forms.MenuItem
    Friend WithEvents cdColors As System.Windows.Forms.ColorDialog
    Friend WithEvents miHelp As System.Windows.Forms.MenuItem
    Friend WithEvents miWindow As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Button As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Button_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Button_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Button_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Combo As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Combo_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Combo_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Combo_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListBox As System.Windows.Forms.MenuItem
    Friend WithEvents miMyPokemon_View As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListBox_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListBox_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListBox_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxE As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxE_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxE_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxE_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxD As System.Windows.Forms.MenuItem
    Friend WithEvents miQuiz As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxD_BC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxD_FC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_TextBoxD_SC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_SaveAll As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form_BG As System.Windows.Forms.MenuItem
    Friend WithEvents ofBackGround As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents miMyPokemon_Plan As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_Form_ClrBG As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_ForLocation As System.Windows.Forms.MenuItem
    Friend WithEvents miMyPokemon_Analyze As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents miMyPokemon_Caught As System.Windows.Forms.MenuItem
    Friend WithEvents miFile_Settings As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_ByParameters As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_IV As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_Stats As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_HiddenPower As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_Damage As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_Experience As System.Windows.Forms.MenuItem
    Friend WithEvents miCalculate_SB_URA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_Moves As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_TMsHMs As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_Items As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_Abilities As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_ByEVs As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents miSearch_TrainerBattles As System.Windows.Forms.MenuItem
    Friend WithEvents miQuiz_Scores As System.Windows.Forms.MenuItem
    Friend WithEvents miQuiz_Take As System.Windows.Forms.MenuItem
    Friend WithEvents miOther As System.Windows.Forms.MenuItem
    Friend WithEvents miOther_BerryCal As System.Windows.Forms.MenuItem
    Friend WithEvents miOther_ExpChartTE As System.Windows.Forms.MenuItem
    Friend WithEvents miCharts As System.Windows.Forms.MenuItem
    Friend WithEvents miCharts_StrWeak As System.Windows.Forms.MenuItem
    Friend WithEvents miCharts_GraphicalStrWeak As System.Windows.Forms.MenuItem
    Friend WithEvents miCharts_Personality As System.Windows.Forms.MenuItem
    Friend WithEvents miHelp_About As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents miHelp_Links As System.Windows.Forms.MenuItem
    Friend WithEvents miHelp_FAQs As System.Windows.Forms.MenuItem
    Friend WithEvents miHelp_Disclaimer As System.Windows.Forms.MenuItem
    Friend WithEvents miFile_CloseAll As System.Windows.Forms.MenuItem
    Friend WithEvents miFile_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents txtold As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView_AltBC As System.Windows.Forms.MenuItem
    Friend WithEvents miEdit_ListView_AltFC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mi_Other_Pokedex As System.Windows.Forms.MenuItem
    Friend WithEvents miAddOns_Ciros As System.Windows.Forms.MenuItem

    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.miFile = New System.Windows.Forms.MenuItem
        Me.miFile_Settings = New System.Windows.Forms.MenuItem
        Me.miFile_CloseAll = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.miFile_Exit = New System.Windows.Forms.MenuItem
        Me.miEdit = New System.Windows.Forms.MenuItem
        Me.miEdit_Form = New System.Windows.Forms.MenuItem
        Me.miEdit_Form_BG = New System.Windows.Forms.MenuItem
        Me.miEdit_Form_ClrBG = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.miEdit_Form_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_Form_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.miEdit_Form_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_Button = New System.Windows.Forms.MenuItem
        Me.miEdit_Button_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_Button_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.miEdit_Button_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_Combo = New System.Windows.Forms.MenuItem
        Me.miEdit_Combo_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_Combo_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.miEdit_Combo_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_ListBox = New System.Windows.Forms.MenuItem
        Me.miEdit_ListBox_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_ListBox_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.miEdit_ListBox_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView_AltBC = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView_AltFC = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.miEdit_ListView_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxE = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxE_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxE_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxE_SC = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxD = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxD_BC = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxD_FC = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.miEdit_TextBoxD_SC = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.miEdit_SaveAll = New System.Windows.Forms.MenuItem
        Me.miCalculate = New System.Windows.Forms.MenuItem
        Me.miCalculate_IV = New System.Windows.Forms.MenuItem
        Me.miCalculate_Stats = New System.Windows.Forms.MenuItem
        Me.miCalculate_HiddenPower = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.miCalculate_Damage = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.miCalculate_Experience = New System.Windows.Forms.MenuItem
        Me.miCalculate_SB_URA = New System.Windows.Forms.MenuItem
        Me.miMyPokemon = New System.Windows.Forms.MenuItem
        Me.miMyPokemon_Plan = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.miMyPokemon_View = New System.Windows.Forms.MenuItem
        Me.miMyPokemon_Analyze = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.miMyPokemon_Caught = New System.Windows.Forms.MenuItem
        Me.miSearch = New System.Windows.Forms.MenuItem
        Me.miSearch_ByParameters = New System.Windows.Forms.MenuItem
        Me.miSearch_ByEVs = New System.Windows.Forms.MenuItem
        Me.miSearch_ForLocation = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.miSearch_Moves = New System.Windows.Forms.MenuItem
        Me.miSearch_TMsHMs = New System.Windows.Forms.MenuItem
        Me.miSearch_Items = New System.Windows.Forms.MenuItem
        Me.miSearch_Abilities = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.miSearch_TrainerBattles = New System.Windows.Forms.MenuItem
        Me.miCharts = New System.Windows.Forms.MenuItem
        Me.miCharts_StrWeak = New System.Windows.Forms.MenuItem
        Me.miCharts_GraphicalStrWeak = New System.Windows.Forms.MenuItem
        Me.miCharts_Personality = New System.Windows.Forms.MenuItem
        Me.miOther = New System.Windows.Forms.MenuItem
        Me.mi_Other_Pokedex = New System.Windows.Forms.MenuItem
        Me.miOther_BerryCal = New System.Windows.Forms.MenuItem
        Me.miOther_ExpChartTE = New System.Windows.Forms.MenuItem
        Me.miQuiz = New System.Windows.Forms.MenuItem
        Me.miQuiz_Take = New System.Windows.Forms.MenuItem
        Me.miQuiz_Scores = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.miAddOns_Ciros = New System.Windows.Forms.MenuItem
        Me.miWindow = New System.Windows.Forms.MenuItem
        Me.miHelp = New System.Windows.Forms.MenuItem
        Me.miHelp_FAQs = New System.Windows.Forms.MenuItem
        Me.miHelp_About = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.miHelp_Links = New System.Windows.Forms.MenuItem
        Me.miHelp_Disclaimer = New System.Windows.Forms.MenuItem
        Me.cdColors = New System.Windows.Forms.ColorDialog
        Me.ofBackGround = New System.Windows.Forms.OpenFileDialog
        Me.txtold = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miFile, Me.miEdit, Me.miCalculate, Me.miMyPokemon, Me.miSearch, Me.miCharts, Me.miOther, Me.miQuiz, Me.MenuItem15, Me.miWindow, Me.miHelp})
        '
        'miFile
        '
        Me.miFile.Index = 0
        Me.miFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miFile_Settings, Me.miFile_CloseAll, Me.MenuItem11, Me.miFile_Exit})
        Me.miFile.Text = "&File"
        '
        'miFile_Settings
        '
        Me.miFile_Settings.Index = 0
        Me.miFile_Settings.Text = "&Settings"
        '
        'miFile_CloseAll
        '
        Me.miFile_CloseAll.Enabled = False
        Me.miFile_CloseAll.Index = 1
        Me.miFile_CloseAll.Text = "&Close All"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
        '
        'miFile_Exit
        '
        Me.miFile_Exit.Index = 3
        Me.miFile_Exit.Text = "E&xit"
        '
        'miEdit
        '
        Me.miEdit.Enabled = False
        Me.miEdit.Index = 1
        Me.miEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_Form, Me.miEdit_Button, Me.miEdit_Combo, Me.miEdit_ListBox, Me.miEdit_ListView, Me.miEdit_TextBoxE, Me.miEdit_TextBoxD, Me.MenuItem10, Me.miEdit_SaveAll})
        Me.miEdit.Text = "&Edit"
        '
        'miEdit_Form
        '
        Me.miEdit_Form.Index = 0
        Me.miEdit_Form.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_Form_BG, Me.miEdit_Form_ClrBG, Me.MenuItem2, Me.miEdit_Form_BC, Me.miEdit_Form_FC, Me.MenuItem3, Me.miEdit_Form_SC})
        Me.miEdit_Form.Text = "&Form"
        '
        'miEdit_Form_BG
        '
        Me.miEdit_Form_BG.Index = 0
        Me.miEdit_Form_BG.Text = "Set &BackGround"
        '
        'miEdit_Form_ClrBG
        '
        Me.miEdit_Form_ClrBG.Index = 1
        Me.miEdit_Form_ClrBG.Text = "&Clear BackGround"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'miEdit_Form_BC
        '
        Me.miEdit_Form_BC.Index = 3
        Me.miEdit_Form_BC.Text = "&BackColor"
        '
        'miEdit_Form_FC
        '
        Me.miEdit_Form_FC.Index = 4
        Me.miEdit_Form_FC.Text = "&ForeColor"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "-"
        '
        'miEdit_Form_SC
        '
        Me.miEdit_Form_SC.Index = 6
        Me.miEdit_Form_SC.Text = "&Save Colors"
        '
        'miEdit_Button
        '
        Me.miEdit_Button.Index = 1
        Me.miEdit_Button.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_Button_BC, Me.miEdit_Button_FC, Me.MenuItem4, Me.miEdit_Button_SC})
        Me.miEdit_Button.Text = "&Button"
        '
        'miEdit_Button_BC
        '
        Me.miEdit_Button_BC.Index = 0
        Me.miEdit_Button_BC.Text = "&BackColor"
        '
        'miEdit_Button_FC
        '
        Me.miEdit_Button_FC.Index = 1
        Me.miEdit_Button_FC.Text = "&ForeColor"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "-"
        '
        'miEdit_Button_SC
        '
        Me.miEdit_Button_SC.Index = 3
        Me.miEdit_Button_SC.Text = "&Save Colors"
        '
        'miEdit_Combo
        '
        Me.miEdit_Combo.Index = 2
        Me.miEdit_Combo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_Combo_BC, Me.miEdit_Combo_FC, Me.MenuItem5, Me.miEdit_Combo_SC})
        Me.miEdit_Combo.Text = "&ComboBox"
        '
        'miEdit_Combo_BC
        '
        Me.miEdit_Combo_BC.Index = 0
        Me.miEdit_Combo_BC.Text = "&BackColor"
        '
        'miEdit_Combo_FC
        '
        Me.miEdit_Combo_FC.Index = 1
        Me.miEdit_Combo_FC.Text = "&ForeColor"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'miEdit_Combo_SC
        '
        Me.miEdit_Combo_SC.Index = 3
        Me.miEdit_Combo_SC.Text = "&Save Colors"
        '
        'miEdit_ListBox
        '
        Me.miEdit_ListBox.Index = 3
        Me.miEdit_ListBox.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_ListBox_BC, Me.miEdit_ListBox_FC, Me.MenuItem6, Me.miEdit_ListBox_SC})
        Me.miEdit_ListBox.Text = "&ListBox"
        '
        'miEdit_ListBox_BC
        '
        Me.miEdit_ListBox_BC.Index = 0
        Me.miEdit_ListBox_BC.Text = "&BackColor"
        '
        'miEdit_ListBox_FC
        '
        Me.miEdit_ListBox_FC.Index = 1
        Me.miEdit_ListBox_FC.Text = "&ForeColor"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'miEdit_ListBox_SC
        '
        Me.miEdit_ListBox_SC.Index = 3
        Me.miEdit_ListBox_SC.Text = "&Save Colors"
        '
        'miEdit_ListView
        '
        Me.miEdit_ListView.Index = 4
        Me.miEdit_ListView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_ListView_AltBC, Me.miEdit_ListView_AltFC, Me.MenuItem13, Me.miEdit_ListView_BC, Me.miEdit_ListView_FC, Me.MenuItem7, Me.miEdit_ListView_SC})
        Me.miEdit_ListView.Text = "List&View"
        '
        'miEdit_ListView_AltBC
        '
        Me.miEdit_ListView_AltBC.Index = 0
        Me.miEdit_ListView_AltBC.Text = "Alt. Row BackColor"
        '
        'miEdit_ListView_AltFC
        '
        Me.miEdit_ListView_AltFC.Index = 1
        Me.miEdit_ListView_AltFC.Text = "Alt. Row ForeColor"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'miEdit_ListView_BC
        '
        Me.miEdit_ListView_BC.Index = 3
        Me.miEdit_ListView_BC.Text = "&BackColor"
        '
        'miEdit_ListView_FC
        '
        Me.miEdit_ListView_FC.Index = 4
        Me.miEdit_ListView_FC.Text = "&ForeColor"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 5
        Me.MenuItem7.Text = "-"
        '
        'miEdit_ListView_SC
        '
        Me.miEdit_ListView_SC.Index = 6
        Me.miEdit_ListView_SC.Text = "&SaveColor"
        '
        'miEdit_TextBoxE
        '
        Me.miEdit_TextBoxE.Index = 5
        Me.miEdit_TextBoxE.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_TextBoxE_BC, Me.miEdit_TextBoxE_FC, Me.MenuItem8, Me.miEdit_TextBoxE_SC})
        Me.miEdit_TextBoxE.Text = "&Enabled TextBox"
        '
        'miEdit_TextBoxE_BC
        '
        Me.miEdit_TextBoxE_BC.Index = 0
        Me.miEdit_TextBoxE_BC.Text = "&BackColor"
        '
        'miEdit_TextBoxE_FC
        '
        Me.miEdit_TextBoxE_FC.Index = 1
        Me.miEdit_TextBoxE_FC.Text = "&ForeColor"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'miEdit_TextBoxE_SC
        '
        Me.miEdit_TextBoxE_SC.Index = 3
        Me.miEdit_TextBoxE_SC.Text = "&Save Colors"
        '
        'miEdit_TextBoxD
        '
        Me.miEdit_TextBoxD.Index = 6
        Me.miEdit_TextBoxD.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miEdit_TextBoxD_BC, Me.miEdit_TextBoxD_FC, Me.MenuItem9, Me.miEdit_TextBoxD_SC})
        Me.miEdit_TextBoxD.Text = "&Disabled TextBox"
        '
        'miEdit_TextBoxD_BC
        '
        Me.miEdit_TextBoxD_BC.Index = 0
        Me.miEdit_TextBoxD_BC.Text = "&BackColor"
        '
        'miEdit_TextBoxD_FC
        '
        Me.miEdit_TextBoxD_FC.Index = 1
        Me.miEdit_TextBoxD_FC.Text = "&ForeColor"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "-"
        '
        'miEdit_TextBoxD_SC
        '
        Me.miEdit_TextBoxD_SC.Index = 3
        Me.miEdit_TextBoxD_SC.Text = "&Save Colors"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "-"
        '
        'miEdit_SaveAll
        '
        Me.miEdit_SaveAll.Index = 8
        Me.miEdit_SaveAll.Text = "&Save All Colors"
        '
        'miCalculate
        '
        Me.miCalculate.Index = 2
        Me.miCalculate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miCalculate_IV, Me.miCalculate_Stats, Me.miCalculate_HiddenPower, Me.MenuItem16, Me.miCalculate_Damage, Me.MenuItem18, Me.miCalculate_Experience, Me.miCalculate_SB_URA})
        Me.miCalculate.Text = "&Calculate"
        '
        'miCalculate_IV
        '
        Me.miCalculate_IV.Index = 0
        Me.miCalculate_IV.Text = "&IV"
        '
        'miCalculate_Stats
        '
        Me.miCalculate_Stats.Index = 1
        Me.miCalculate_Stats.Text = "&Stats"
        '
        'miCalculate_HiddenPower
        '
        Me.miCalculate_HiddenPower.Index = 2
        Me.miCalculate_HiddenPower.Text = "&Hidden Power"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 3
        Me.MenuItem16.Text = "-"
        '
        'miCalculate_Damage
        '
        Me.miCalculate_Damage.Index = 4
        Me.miCalculate_Damage.Text = "&Damage"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 5
        Me.MenuItem18.Text = "-"
        '
        'miCalculate_Experience
        '
        Me.miCalculate_Experience.Index = 6
        Me.miCalculate_Experience.Text = "&Experience"
        '
        'miCalculate_SB_URA
        '
        Me.miCalculate_SB_URA.Index = 7
        Me.miCalculate_SB_URA.Text = "Secret Base/&Union Room Avatar"
        '
        'miMyPokemon
        '
        Me.miMyPokemon.Index = 3
        Me.miMyPokemon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miMyPokemon_Plan, Me.MenuItem12, Me.miMyPokemon_View, Me.miMyPokemon_Analyze, Me.MenuItem14, Me.miMyPokemon_Caught})
        Me.miMyPokemon.Text = "&MyPokemon"
        '
        'miMyPokemon_Plan
        '
        Me.miMyPokemon_Plan.Index = 0
        Me.miMyPokemon_Plan.Text = "&Plan"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "-"
        '
        'miMyPokemon_View
        '
        Me.miMyPokemon_View.Index = 2
        Me.miMyPokemon_View.Text = "&View"
        '
        'miMyPokemon_Analyze
        '
        Me.miMyPokemon_Analyze.Index = 3
        Me.miMyPokemon_Analyze.Text = "&Analyze"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 4
        Me.MenuItem14.Text = "-"
        '
        'miMyPokemon_Caught
        '
        Me.miMyPokemon_Caught.Index = 5
        Me.miMyPokemon_Caught.Text = "&View Boxes"
        '
        'miSearch
        '
        Me.miSearch.Index = 4
        Me.miSearch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miSearch_ByParameters, Me.miSearch_ByEVs, Me.miSearch_ForLocation, Me.MenuItem1, Me.miSearch_Moves, Me.miSearch_TMsHMs, Me.miSearch_Items, Me.miSearch_Abilities, Me.MenuItem22, Me.miSearch_TrainerBattles})
        Me.miSearch.Text = "&Search"
        '
        'miSearch_ByParameters
        '
        Me.miSearch_ByParameters.Index = 0
        Me.miSearch_ByParameters.Text = "&By Parameters"
        '
        'miSearch_ByEVs
        '
        Me.miSearch_ByEVs.Index = 1
        Me.miSearch_ByEVs.Text = "By &EVs"
        '
        'miSearch_ForLocation
        '
        Me.miSearch_ForLocation.Index = 2
        Me.miSearch_ForLocation.Text = "For &Location"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'miSearch_Moves
        '
        Me.miSearch_Moves.Index = 4
        Me.miSearch_Moves.Text = "&Moves"
        '
        'miSearch_TMsHMs
        '
        Me.miSearch_TMsHMs.Index = 5
        Me.miSearch_TMsHMs.Text = "&TMs/HMs"
        '
        'miSearch_Items
        '
        Me.miSearch_Items.Index = 6
        Me.miSearch_Items.Text = "&Items"
        '
        'miSearch_Abilities
        '
        Me.miSearch_Abilities.Index = 7
        Me.miSearch_Abilities.Text = "&Abilities"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 8
        Me.MenuItem22.Text = "-"
        '
        'miSearch_TrainerBattles
        '
        Me.miSearch_TrainerBattles.Index = 9
        Me.miSearch_TrainerBattles.Text = "&Trainer Battles"
        '
        'miCharts
        '
        Me.miCharts.Index = 5
        Me.miCharts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miCharts_StrWeak, Me.miCharts_GraphicalStrWeak, Me.miCharts_Personality})
        Me.miCharts.Text = "&Charts"
        '
        'miCharts_StrWeak
        '
        Me.miCharts_StrWeak.Index = 0
        Me.miCharts_StrWeak.Text = "&Strength/Weakness"
        '
        'miCharts_GraphicalStrWeak
        '
        Me.miCharts_GraphicalStrWeak.Index = 1
        Me.miCharts_GraphicalStrWeak.Text = "&Graphical Strength/Weakness"
        '
        'miCharts_Personality
        '
        Me.miCharts_Personality.Index = 2
        Me.miCharts_Personality.Text = "&Personality"
        '
        'miOther
        '
        Me.miOther.Index = 6
        Me.miOther.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mi_Other_Pokedex, Me.miOther_BerryCal, Me.miOther_ExpChartTE})
        Me.miOther.Text = "&Other"
        '
        'mi_Other_Pokedex
        '
        Me.mi_Other_Pokedex.Index = 0
        Me.mi_Other_Pokedex.Text = "&Pokedex"
        '
        'miOther_BerryCal
        '
        Me.miOther_BerryCal.Index = 1
        Me.miOther_BerryCal.Text = "&Berry Calendar"
        '
        'miOther_ExpChartTE
        '
        Me.miOther_ExpChartTE.Index = 2
        Me.miOther_ExpChartTE.Text = "E&xperience Chart/Time Estimator"
        '
        'miQuiz
        '
        Me.miQuiz.Index = 7
        Me.miQuiz.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miQuiz_Take, Me.miQuiz_Scores})
        Me.miQuiz.Text = "&Quiz"
        '
        'miQuiz_Take
        '
        Me.miQuiz_Take.Index = 0
        Me.miQuiz_Take.Text = "&Take"
        '
        'miQuiz_Scores
        '
        Me.miQuiz_Scores.Index = 1
        Me.miQuiz_Scores.Text = "&Scores"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 8
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miAddOns_Ciros})
        Me.MenuItem15.Text = "&Add-Ons"
        '
        'miAddOns_Ciros
        '
        Me.miAddOns_Ciros.Index = 0
        Me.miAddOns_Ciros.Text = "&Bridalix's Pokemon Maker"
        '
        'miWindow
        '
        Me.miWindow.Enabled = False
        Me.miWindow.Index = 9
        Me.miWindow.Text = "&Window"
        '
        'miHelp
        '
        Me.miHelp.Index = 10
        Me.miHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.miHelp_FAQs, Me.miHelp_About, Me.MenuItem28, Me.miHelp_Links, Me.miHelp_Disclaimer})
        Me.miHelp.Text = "&Help"
        '
        'miHelp_FAQs
        '
        Me.miHelp_FAQs.Index = 0
        Me.miHelp_FAQs.Text = "&FAQs"
        '
        'miHelp_About
        '
        Me.miHelp_About.Index = 1
        Me.miHelp_About.Text = "&About"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 2
        Me.MenuItem28.Text = "-"
        '
        'miHelp_Links
        '
        Me.miHelp_Links.Index = 3
        Me.miHelp_Links.Text = "&Links"
        '
        'miHelp_Disclaimer
        '
        Me.miHelp_Disclaimer.Index = 4
        Me.miHelp_Disclaimer.Text = "&Disclaimer"
        '
        'ofBackGround
        '
        Me.ofBackGround.Title = "Chose background image..."
        '
        'txtold
        '
        Me.txtold.Location = New System.Drawing.Point(16, 304)
        Me.txtold.Multiline = True
        Me.txtold.Name = "txtold"
        Me.txtold.Size = New System.Drawing.Size(680, 208)
        Me.txtold.TabIndex = 11
        Me.txtold.Text = ""
        Me.txtold.Visible = False
        '
        'ParentForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 665)
        Me.Controls.Add(Me.txtold)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "ParentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DralaRo's Pokemon Program (v3.02)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
