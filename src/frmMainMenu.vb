''' <summary>
''' Acts as the main window and the program's startup form. Main runs the default instance of this
''' form. Its Load handler sets shared session values (user, paths, current file, export and graph
''' type) and builds a six-label status strip. Almost every menu handler creates a new modal dialog
''' and waits for it to close. Shared module values such as CurrentFile, DataPath, GraphType,
''' CurrentExportType and CurrentChoice are not declared in this form, and several handlers set one
''' of them before a dialog opens. The pp labels go to UpdateStatusBar after load, open, close and
''' file-info actions, and SetLastFile is called when the window closes.
''' </summary>
Public Class frmMainMenu

    ''' <summary>
    ''' Created when the form is constructed, but it is only filled with labels and added to
    ''' Controls in the Load handler.
    ''' </summary>
    Private ss As New StatusStrip()
    ''' <summary>
    ''' An upper bound of 5 gives six labels, indexed 0 to 5. This same array instance is what
    ''' UpdateStatusBar receives, and its order is the left-to-right order on the strip.
    ''' </summary>
    Private pp(5) As ToolStripStatusLabel

    ''' <summary>
    ''' Windows Forms and common dialogs such as OpenFileDialog need a single-threaded apartment,
    ''' and this attribute gives one to the startup thread.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' My.Forms.frmMainMenu is the default instance, so its Load runs first. Run returns, and
        ' Main with it, when that form closes.
        System.Windows.Forms.Application.Run(My.Forms.frmMainMenu)
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        ' Each handler builds a new dialog instance per click, so no field values carry over
        ' between openings. ShowDialog blocks here until the dialog is closed.
        Dim i As New frmCreateNewFile()

        i.ShowDialog(Me)
    End Sub

    Private Sub frmMainMenu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one started by mnuExit_Click. That handler has
        ' already called SetLastFile, so on that path it runs twice.
        Call SetLastFile()
    End Sub

    Private Sub frmMainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CurrentUser = "Guest"
        ' Starts at 1 so that when a last file is already known, the title branch below runs
        ' without OpenFile being called.
        Dim rv As Integer = 1
        ' DataPath and ExePath both start as the launch directory. ExePath keeps that value after
        ' DataPath moves into the data folder.
        DataPath = CurDir()
        ExePath = DataPath
        ' Called while the working directory is still the launch directory, before the ChDir below
        ' changes it.
        Call GetLastFile()
        ' ChDir throws if there is no RalvovanData folder under the starting directory. It also
        ' moves the process working directory, so every later CurDir call returns this folder,
        ' including the one on the next line.
        ChDir(DataPath & "\RalvovanData")
        ' Holds the data folder with no trailing separator until the rv = 1 branch adds one.
        DataPath = CurDir()

        ' An empty name, or one that is only ".hdr", counts as no file. In that case OpenFile
        ' decides rv, and any result other than 1 leaves the title and DataPath as they are.
        If CurrentFile = "" Or CurrentFile = ".hdr" Then rv = OpenFile(OpenFileDialog1)

        If rv = 1 Then
            ' Read again after OpenFile so that a working directory it may have set is used, then
            ' given a trailing backslash so file names can be appended directly. For example,
            ' started in C:\Stats with nothing moving it, DataPath becomes C:\Stats\RalvovanData\.
            DataPath = CurDir() & "\"
            Me.Text = MAINMENUTITLEBAR & CurrentFile
        End If

        ' Session defaults that the export and graph menu items change later. GraphType is set
        ' here without touching the graph items' check marks.
        CurrentExportType = ExportType.COMMA
        GraphType = GRAPH3D

        ' Layout is suspended on both the strip and the form while the labels are built, so no
        ' layout pass runs for each single change.
        ss.SuspendLayout()
        Me.SuspendLayout()

        ss.Dock = DockStyle.Bottom
        ss.GripStyle = ToolStripGripStyle.Visible

        ' Every label needs its own instance before the per-index settings below can be applied.
        For i As Integer = 0 To 5
            pp(i) = New ToolStripStatusLabel()
            pp(i).BackColor = Color.WhiteSmoke
        Next

        ' Even indexes hold captions and odd indexes hold the matching values. These starting
        ' texts are what UpdateStatusBar receives at the end of Load.
        pp(0).Name = "Variables"
        pp(0).Size = New System.Drawing.Size(50, 20)
        pp(0).Text = "Variables:"
        pp(0).Alignment = ToolStripItemAlignment.Left

        pp(1).Name = "NVar"
        pp(1).Size = New System.Drawing.Size(50, 20)
        pp(1).Text = "5"
        pp(1).Alignment = ToolStripItemAlignment.Left

        pp(2).Name = "Cases"
        pp(2).Size = New System.Drawing.Size(50, 20)
        pp(2).Text = "Cases:"
        pp(2).Alignment = ToolStripItemAlignment.Left

        pp(3).Name = "N"
        pp(3).Size = New System.Drawing.Size(50, 20)
        pp(3).Text = "10"
        pp(3).Alignment = ToolStripItemAlignment.Left

        pp(4).Name = "Desription"
        pp(4).Size = New System.Drawing.Size(200, 20)
        pp(4).Text = "Description: "
        pp(4).Alignment = ToolStripItemAlignment.Left

        pp(5).Name = "DesText"
        pp(5).Size = New System.Drawing.Size(200, 20)
        pp(5).Text = "This is a test"
        pp(5).Alignment = ToolStripItemAlignment.Left

        ' AddRange keeps the array order, and because every label is aligned left, the labels
        ' appear in index order from the left edge.
        ss.Items.AddRange(New ToolStripItem() {pp(0), pp(1), pp(2), pp(3), pp(4), pp(5)})
        ss.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        ss.Name = "ss"
        ss.BackColor = Color.LightGray
        ss.ShowItemToolTips = True
        ss.Size = New System.Drawing.Size(292, 22)
        ss.SizingGrip = False
        ss.Text = "statusStrip1"
        ' Dock is already Bottom, so the strip sits along the form's lower edge once it is added.
        Me.Controls.Add(ss)

        ' ResumeLayout(False) lifts the suspension without an immediate pass. The two
        ' PerformLayout calls then lay out the strip first and the form after it.
        ss.ResumeLayout(False)
        ss.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Runs last, after the strip is on the form, so whatever it sets on pp lands on controls
        ' that are already shown.
        Call UpdateStatusBar(pp)

    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Dim newvariable As New frmCreateNewVariables()
        newvariable.ShowDialog(Me)
    End Sub

    Private Sub mnueditvariables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditVariables.Click
        Dim EditVariables As New frmEditVariables()
        EditVariables.ShowDialog(Me)

    End Sub

    Private Sub mnuCases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCases.Click
        Dim data As New frmData()
        data.ShowDialog(Me)
    End Sub

    Private Sub mnuDescriptive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDescriptive.Click
        Dim Descriptive As New frmDescriptive()
        Descriptive.ShowDialog(Me)
    End Sub

    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        ' Only a result of 1 updates the title. The status bar is refreshed whatever OpenFile
        ' returns.
        Dim rv As Integer = OpenFile(OpenFileDialog1)
        If rv = 1 Then Me.Text = MAINMENUTITLEBAR & CurrentFile
        Call UpdateStatusBar(pp)
    End Sub

    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click
        CloseFile()
    End Sub

    ''' <summary>
    ''' Closes the open data set: no current file, and the title and status bar show none.
    ''' </summary>
    Friend Sub CloseFile()
        ' An empty CurrentFile is the same value the Load handler treats as no file.
        CurrentFile = ""
        ' String.Replace removes every occurrence of the label text, including its two leading
        ' spaces. If the constant lacks that exact text, the title is the constant unchanged.
        Me.Text = MAINMENUTITLEBAR.Replace("  Open File: ", "")
        Call UpdateStatusBar(pp)
    End Sub

    ''' <summary>
    ''' Every handler from here through mnuHypotLS_Click only shows a dialog owned by this window
    ''' and changes no shared value.
    ''' </summary>
    Private Sub mnuBinomial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBinomial.Click
        Dim Binomial As New frmBinomial()
        Binomial.ShowDialog(Me)

    End Sub

    Private Sub mnuHypergeometric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypergeometric.Click
        Dim Hypergeometric As New frmHypergeometric()
        Hypergeometric.ShowDialog(Me)

    End Sub

    Private Sub mnuPoisson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPoisson.Click
        Dim Poisson As New frmPoisson()
        Poisson.ShowDialog(Me)
    End Sub

    Private Sub mnuNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNormal.Click
        Dim Normal As New frmNormal()
        Normal.ShowDialog(Me)

    End Sub

    Private Sub mnuExponential_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExponential.Click
        Dim Exponential As New frmExponential()
        Exponential.ShowDialog(Me)

    End Sub

    Private Sub mnuFDistribution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFDistribution.Click
        Dim FDistribution As New frmFDistribution()
        FDistribution.ShowDialog(Me)
    End Sub

    Private Sub mnuStudentt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStudentt.Click
        Dim Studentt As New frmStudentT()
        Studentt.ShowDialog(Me)
    End Sub

    Private Sub mnuChiSquare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChiSquare.Click
        Dim ChiSquare As New frmChiSquare()
        ChiSquare.ShowDialog(Me)
    End Sub

    Private Sub mnuComboFactPermu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuComboFactPermu.Click
        Dim ComboFactPermu As New frmPermuComboFact()
        ComboFactPermu.ShowDialog(Me)
    End Sub

    Private Sub MenuItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufrmFDistValue.Click
        Dim FDistValue As New frmFDistValue()
        FDistValue.ShowDialog(Me)
    End Sub

    Private Sub mnufrmFDistInterval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnufrmFDistInterval.Click
        Dim FDistInterval As New frmFDistInterval()
        FDistInterval.ShowDialog(Me)
    End Sub

    Private Sub mnuHypotValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypotValue.Click
        Dim HypoValue As New frmHypotValue()
        HypoValue.ShowDialog(Me)
    End Sub

    Private Sub mnuHypotMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypotMP.Click
        Dim HypotMP As New frmHypotMP()
        HypotMP.ShowDialog(Me)
    End Sub

    Private Sub mnuHypotLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypotLS.Click
        Dim HypotLS As New frmHypotLargeSample()
        HypotLS.ShowDialog(Me)
    End Sub


    Private Sub mnuPooledVariance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPooledVariance.Click
        Dim PooledVariance As New frmPooledVariance()
        ' From here on, dialogs are shown with no owner argument, so Windows Forms uses the
        ' currently active window as owner.
        PooledVariance.ShowDialog()
    End Sub

    Private Sub mnuExcluPropor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcluPropor.Click
        Dim ExcluPropor As New frmExcluPropor()
        ExcluPropor.ShowDialog()
    End Sub

    Private Sub mnuHyoValPropor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHyoValPropor.Click
        Dim HypoValPropor As New frmHypoValPropor()
        HypoValPropor.ShowDialog()
    End Sub

    Private Sub mnuHypotProporIndSamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypotProporIndSamp.Click
        Dim HypotProporIndSamp As New frmHypotProporIndSamp()
        HypotProporIndSamp.ShowDialog()
    End Sub

    Private Sub mnuHypotProporOverlap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypotProporOverlap.Click
        Dim HypotProporOverlap As New frmHypotProporOverlap()
        HypotProporOverlap.ShowDialog()
    End Sub

    Private Sub mnuTabSeparatedVariables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTabSeparatedVariable.Click
        ' Each import format has its own form. Unlike export, no shared type value is set before
        ' the dialog opens.
        Dim TabSeparatedVariables As New frmImportTabSeparatedVariables()
        TabSeparatedVariables.ShowDialog()
    End Sub

    Private Sub mnuCommaSeparatedVariables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommaSeparatedVariables.Click
        Dim CommaSeparatedVariables As New frmImportCommaSeparatedVariables()
        CommaSeparatedVariables.ShowDialog()
    End Sub


    Private Sub mnuEditHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditHeader.Click
        Dim EditHeader As New frmEditHeader()
        EditHeader.ShowDialog()

    End Sub

    Private Sub mnuHypoVariance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypoVariance.Click
        Dim HypoVariance As New frmHypoVariance()
        HypoVariance.ShowDialog()
    End Sub

    Private Sub mnuHypoVarDiff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHypoVarDiff.Click
        Dim HypoVarDiff As New frmHypoVarDiff()
        HypoVarDiff.ShowDialog()
    End Sub

    Private Sub mnuPowerMean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPowerMean.Click
        Dim PowerMean As New frmPowerMean()
        PowerMean.ShowDialog()
    End Sub

    Private Sub mnuOperatingCharacteristics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOperatingCharacteristics.Click
        Dim OperatingCharacteristics As New frmOperatingCharacteristics()
        OperatingCharacteristics.ShowDialog()
    End Sub

    Private Sub mnuPowerPropor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPowerPropor.Click
        Dim PowerPropor As New frmPowerPropor()
        PowerPropor.ShowDialog()
    End Sub

    Private Sub mnuSampleSizeMean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSampleSizeMean.Click
        Dim SampleSizeMean As New frmSampleSizeMean()
        SampleSizeMean.ShowDialog()
    End Sub

    Private Sub mnuSampleSizeProportion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSampleSizeProportion.Click
        Dim SampleSizeProportion As New frmSampleSizeProportion()
        SampleSizeProportion.ShowDialog()
    End Sub

    Private Sub mnuOneway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOneway.Click
        Dim OnewayAnova As New frmOneWayAnova()
        OnewayAnova.ShowDialog()
    End Sub

    Private Sub mnuOnewayControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnewayControl.Click
        Dim OnewayAnova As New frmOneWayAnovaControl()
        OnewayAnova.ShowDialog()
    End Sub

    Private Sub frmMainMenu_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        ' Opens the same selector as mnuFileInfo_Click, but on this path no status bar refresh
        ' follows.
        Dim m As New frmFileSelector()
        m.ShowDialog()


    End Sub

    Private Sub mnuTwoway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTwoway.Click
        Dim TwoWayAnova As New frmTwowayANOVA()
        TwoWayAnova.ShowDialog()
    End Sub

    Private Sub mnuTwowayControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTwowayControl.Click
        Dim TwoWayControl As New frmTwowayAnovaControl()
        TwoWayControl.ShowDialog()
    End Sub

    Private Sub mnuTwowayReplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTwowayReplication.Click
        Dim TwoWayAnovaReplicate As New frmTwowayANOVAReplicate()
        TwoWayAnovaReplicate.ShowDialog()
    End Sub

    Private Sub mnuFactorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFactorial.Click
        Dim FactorialAnova As New frmFactorialAnova()
        FactorialAnova.ShowDialog()
    End Sub

    Private Sub mnuCrosstab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCrosstab.Click
        Dim Crosstab As New frmCrosstabs()
        Crosstab.ShowDialog()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        ' The four graph items behave as one radio group: each handler sets GraphType and checks
        ' only itself. Adding a graph item means updating all four handlers.
        GraphType = GRAPH2D
        MenuItem21.Checked = True
        MenuItem24.Checked = False
        MenuItem25.Checked = False
        MenuItem26.Checked = False

    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        GraphType = GRAPH3D
        MenuItem21.Checked = False
        MenuItem24.Checked = True
        MenuItem25.Checked = False
        MenuItem26.Checked = False

    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        GraphType = GRAPHLINE
        MenuItem21.Checked = False
        MenuItem24.Checked = False
        MenuItem25.Checked = True
        MenuItem26.Checked = False
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        GraphType = GRAPHSCATTER
        MenuItem21.Checked = False
        MenuItem24.Checked = False
        MenuItem25.Checked = False
        MenuItem26.Checked = True
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Called before Close. Close then raises FormClosing, whose handler calls SetLastFile
        ' again.
        Call SetLastFile()
        Me.Close()
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        ' The form is created before CurrentExportType is set, so its constructor still sees the
        ' previous value. Its Load, raised by ShowDialog, sees the new one.
        Dim exportFile As New frmExportCSV()

        CurrentExportType = ExportType.COMMA
        exportFile.ShowDialog()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        Dim exportFile As New frmExportCSV()

        ' Opens the same form as the comma item; only the shared export type differs. The type
        ' stays TAB after the dialog closes, until the comma item sets it again or Load runs at
        ' the next start.
        CurrentExportType = ExportType.TAB
        exportFile.ShowDialog()
    End Sub

    Private Sub mnuMovingAverage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMovingAverage.Click
        Dim MovingAverage As New frmMovingAverage()
        MovingAverage.ShowDialog()
    End Sub

    Private Sub mnuExponTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExponTS.Click
        Dim ExponTS As New frmExpoSmooth()
        ExponTS.ShowDialog()
    End Sub

    Private Sub mnuDeseasonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeseasonal.Click
        Dim Deseasonal As New frmDeseason()
        Deseasonal.ShowDialog()
    End Sub

    Private Sub mnuCorrelation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCorrelation.Click
        Dim Correlation As New frmCorrelation()
        Correlation.ShowDialog()
    End Sub

    Private Sub mnuWWSmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWWSmall.Click
        Dim WWRunsTest As New frmWWRunsTest()
        WWRunsTest.ShowDialog()
    End Sub

    Private Sub mnuWWLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWWLarge.Click
        Dim WWRunsTestLarge As New frmWWRunsTestLargeSample()
        WWRunsTestLarge.ShowDialog()
    End Sub

    Private Sub mnuMannW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMannW.Click
        Dim MannW As New frmMannWhitneyU()
        MannW.ShowDialog()
    End Sub

    Private Sub mnuWilcoxonRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWilcoxonRS.Click
        Dim frmWilcoxon As New frmWilcoxonOneSample()
        frmWilcoxon.ShowDialog()
    End Sub

    Private Sub mnuWilcoxonSR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWilcoxonSR.Click
        Dim form As New frmWilcoxonTwoSample()
        form.ShowDialog()
    End Sub

    Private Sub mnuSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSign.Click
        Dim frmSignsTest As New frmSignsTest()
        frmSignsTest.ShowDialog()
    End Sub

    Private Sub mnuSignTestLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSignTestLarge.Click
        Dim Form As New frmSignTestLarge()
        Form.ShowDialog()
    End Sub

    Private Sub mnuKW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKW.Click
        Dim frmKW As New frmKruskalWallis()
        frmKW.ShowDialog()
    End Sub

    Private Sub mnuSpearman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpearman.Click
        Dim frmSpearman As New frmSpearmanRank()
        frmSpearman.ShowDialog()
    End Sub

    Private Sub mnuFileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileInfo.Click
        Dim frmFileSelect As New frmFileSelector()
        frmFileSelect.ShowDialog()
        ' Refreshed after the selector closes, so the strip reflects the shared state as it stands
        ' at that moment.
        Call UpdateStatusBar(pp)
    End Sub

    Private Sub mnuKendall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKendall.Click
        Dim frmKendall As New frmKendall()
        frmKendall.ShowDialog()
    End Sub

    Private Sub mnuFriedman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFriedman.Click
        Dim frmFriedman As New frmFriedman()
        frmFriedman.ShowDialog()
    End Sub

    Private Sub mnuKS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKS1.Click
        Dim frmKS1 As New frmKSOneSample()
        frmKS1.ShowDialog()
    End Sub

    Private Sub mnuPoissonNP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPoissonNP.Click
        Dim frmPoisson As New frmNonParmPoisson()
        frmPoisson.ShowDialog()
    End Sub

    Private Sub mnuKS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKS2.Click
        Dim frmKS2 As New frmKSTwoSample()
        frmKS2.ShowDialog()
    End Sub

    Private Sub mnuCoxStuart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCoxStuart.Click
        Dim m As New frmCoxStuart()
        m.ShowDialog()
    End Sub

    Private Sub mnuAbsNormalScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbsNormalScores.Click
        Dim frmNormalScores As New frmNormalScores()

        frmNormalScores.ShowDialog()
    End Sub

    Private Sub mnuRegression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegression.Click
        Dim frmRegress As New frmMultipleRegression()
        ' Set after the form is constructed and before ShowDialog, so the dialog's Load and later
        ' code see it. The value is not reset when the dialog closes.
        CurrentChoice = 21
        frmRegress.ShowDialog()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        Dim frmDeleteVar As New frmDeleteVariable()
        frmDeleteVar.ShowDialog()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        Dim deleteFile As New frmDeleteFile()
        ' CurrentFile, the title and the status bar are not updated here after this dialog closes.
        deleteFile.ShowDialog()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim fm As New frmAbout()
        fm.ShowDialog()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim fmCopy As New frmFileCopy()
        fmCopy.ShowDialog()
    End Sub

End Class
