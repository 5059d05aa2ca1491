<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem34 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem41 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuEditVariables As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCases As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDescriptive As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBinomial As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypergeometric As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPoisson As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNormal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExponential As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFDistribution As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStudentt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChiSquare As System.Windows.Forms.MenuItem
    Friend WithEvents mnuComboFactPermu As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPower As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSampleSize As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAnova As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOneway As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOnewayControl As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTwoway As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTwowayReplication As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFactorial As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCrosstab As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegression As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCorrelation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTimeSeries As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMovingAverage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeseasonal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExponTS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbsNormalScores As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCoxStuart As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFriedman As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKendall As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKS1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKS2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKW As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMannW As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPoissonNP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSign As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSpearman As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWWLarge As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWWSmall As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWilcoxonRS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWilcoxonSR As System.Windows.Forms.MenuItem
    Friend WithEvents mnufrmFDistValue As System.Windows.Forms.MenuItem
    Friend WithEvents mnufrmFDistInterval As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypotValue As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypotMP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypotLS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPooledVariance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExcluPropor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHyoValPropor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypotProporIndSamp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypotProporOverlap As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportExcel As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommaSeparatedVariables As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTabSeparatedVariable As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditHeader As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypoVariance As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHypoVarDiff As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPowerMean As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOperatingCharacteristics As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPowerPropor As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSampleSizeMean As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSampleSizeProportion As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTwowayControl As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSignTestLarge As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.mnuFileInfo = New System.Windows.Forms.MenuItem
        Me.mnuFileClose = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.mnuImportExcel = New System.Windows.Forms.MenuItem
        Me.mnuCommaSeparatedVariables = New System.Windows.Forms.MenuItem
        Me.mnuTabSeparatedVariable = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuFileNew = New System.Windows.Forms.MenuItem
        Me.mnuEditHeader = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.mnuEditVariables = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.mnuCases = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuBinomial = New System.Windows.Forms.MenuItem
        Me.mnuChiSquare = New System.Windows.Forms.MenuItem
        Me.mnuExponential = New System.Windows.Forms.MenuItem
        Me.mnuFDistribution = New System.Windows.Forms.MenuItem
        Me.mnuHypergeometric = New System.Windows.Forms.MenuItem
        Me.mnuNormal = New System.Windows.Forms.MenuItem
        Me.mnuPoisson = New System.Windows.Forms.MenuItem
        Me.mnuStudentt = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.mnuComboFactPermu = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuDescriptive = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.mnufrmFDistInterval = New System.Windows.Forms.MenuItem
        Me.mnufrmFDistValue = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.mnuHypotValue = New System.Windows.Forms.MenuItem
        Me.mnuHypotLS = New System.Windows.Forms.MenuItem
        Me.mnuHypotMP = New System.Windows.Forms.MenuItem
        Me.mnuPooledVariance = New System.Windows.Forms.MenuItem
        Me.MenuItem41 = New System.Windows.Forms.MenuItem
        Me.mnuExcluPropor = New System.Windows.Forms.MenuItem
        Me.mnuHyoValPropor = New System.Windows.Forms.MenuItem
        Me.mnuHypotProporIndSamp = New System.Windows.Forms.MenuItem
        Me.mnuHypotProporOverlap = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuHypoVariance = New System.Windows.Forms.MenuItem
        Me.mnuHypoVarDiff = New System.Windows.Forms.MenuItem
        Me.mnuPower = New System.Windows.Forms.MenuItem
        Me.mnuPowerMean = New System.Windows.Forms.MenuItem
        Me.mnuOperatingCharacteristics = New System.Windows.Forms.MenuItem
        Me.mnuPowerPropor = New System.Windows.Forms.MenuItem
        Me.mnuSampleSize = New System.Windows.Forms.MenuItem
        Me.mnuSampleSizeMean = New System.Windows.Forms.MenuItem
        Me.mnuSampleSizeProportion = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuAnova = New System.Windows.Forms.MenuItem
        Me.mnuOneway = New System.Windows.Forms.MenuItem
        Me.mnuOnewayControl = New System.Windows.Forms.MenuItem
        Me.mnuTwoway = New System.Windows.Forms.MenuItem
        Me.mnuTwowayControl = New System.Windows.Forms.MenuItem
        Me.mnuTwowayReplication = New System.Windows.Forms.MenuItem
        Me.mnuFactorial = New System.Windows.Forms.MenuItem
        Me.mnuCrosstab = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnuRegression = New System.Windows.Forms.MenuItem
        Me.mnuCorrelation = New System.Windows.Forms.MenuItem
        Me.mnuTimeSeries = New System.Windows.Forms.MenuItem
        Me.mnuMovingAverage = New System.Windows.Forms.MenuItem
        Me.mnuDeseasonal = New System.Windows.Forms.MenuItem
        Me.mnuExponTS = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuAbsNormalScores = New System.Windows.Forms.MenuItem
        Me.mnuCoxStuart = New System.Windows.Forms.MenuItem
        Me.mnuFriedman = New System.Windows.Forms.MenuItem
        Me.mnuKendall = New System.Windows.Forms.MenuItem
        Me.mnuKS1 = New System.Windows.Forms.MenuItem
        Me.mnuKS2 = New System.Windows.Forms.MenuItem
        Me.mnuKW = New System.Windows.Forms.MenuItem
        Me.mnuMannW = New System.Windows.Forms.MenuItem
        Me.mnuPoissonNP = New System.Windows.Forms.MenuItem
        Me.mnuSign = New System.Windows.Forms.MenuItem
        Me.mnuSignTestLarge = New System.Windows.Forms.MenuItem
        Me.mnuSpearman = New System.Windows.Forms.MenuItem
        Me.mnuWWLarge = New System.Windows.Forms.MenuItem
        Me.mnuWWSmall = New System.Windows.Forms.MenuItem
        Me.mnuWilcoxonRS = New System.Windows.Forms.MenuItem
        Me.mnuWilcoxonSR = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem8})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileOpen, Me.mnuFileInfo, Me.mnuFileClose, Me.MenuItem12, Me.MenuItem7, Me.MenuItem27, Me.mnuImportExcel, Me.MenuItem9, Me.mnuFilePrint, Me.MenuItem23, Me.mnuExit})
        Me.MenuItem1.Text = "&File"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 0
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "&Open"
        '
        'mnuFileInfo
        '
        Me.mnuFileInfo.Index = 1
        Me.mnuFileInfo.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.mnuFileInfo.Text = "Information"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Index = 2
        Me.mnuFileClose.Text = "&Close"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "Copy &File"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 5
        Me.MenuItem27.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem28, Me.MenuItem29})
        Me.MenuItem27.Text = "Export"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 0
        Me.MenuItem28.Text = "Comma s&eparated (*.csv)"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 1
        Me.MenuItem29.Text = "&Tab separated (*.txt)"
        '
        'mnuImportExcel
        '
        Me.mnuImportExcel.Index = 6
        Me.mnuImportExcel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCommaSeparatedVariables, Me.mnuTabSeparatedVariable})
        Me.mnuImportExcel.Text = "&Import"
        '
        'mnuCommaSeparatedVariables
        '
        Me.mnuCommaSeparatedVariables.Index = 0
        Me.mnuCommaSeparatedVariables.Text = "&Comma Separated (*.csv)"
        '
        'mnuTabSeparatedVariable
        '
        Me.mnuTabSeparatedVariable.Index = 1
        Me.mnuTabSeparatedVariable.Text = "Tab Separated (*.txt)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 7
        Me.MenuItem9.Text = "-"
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Index = 8
        Me.mnuFilePrint.Text = "&Print"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 9
        Me.MenuItem23.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 10
        Me.mnuExit.ShowShortcut = False
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem19, Me.mnuCases})
        Me.MenuItem2.Text = "&Data"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 0
        Me.MenuItem15.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuEditHeader, Me.MenuItem18})
        Me.MenuItem15.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Index = 0
        Me.mnuFileNew.Text = "&New"
        '
        'mnuEditHeader
        '
        Me.mnuEditHeader.Index = 1
        Me.mnuEditHeader.Text = "&Edit Header"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 2
        Me.MenuItem18.Text = "&Delete"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20, Me.mnuEditVariables, Me.MenuItem22})
        Me.MenuItem19.Text = "&Variables"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Text = "&Add "
        '
        'mnuEditVariables
        '
        Me.mnuEditVariables.Index = 1
        Me.mnuEditVariables.Text = "&Edit"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 2
        Me.MenuItem22.Text = "&Delete"
        '
        'mnuCases
        '
        Me.mnuCases.Index = 2
        Me.mnuCases.Text = "&Cases"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBinomial, Me.mnuChiSquare, Me.mnuExponential, Me.mnuFDistribution, Me.mnuHypergeometric, Me.mnuNormal, Me.mnuPoisson, Me.mnuStudentt, Me.MenuItem31, Me.mnuComboFactPermu})
        Me.MenuItem3.Text = "D&istributions"
        '
        'mnuBinomial
        '
        Me.mnuBinomial.Index = 0
        Me.mnuBinomial.Text = "&Binomial"
        '
        'mnuChiSquare
        '
        Me.mnuChiSquare.Index = 1
        Me.mnuChiSquare.Text = "&Chi-Square"
        '
        'mnuExponential
        '
        Me.mnuExponential.Index = 2
        Me.mnuExponential.Text = "&Exponential"
        '
        'mnuFDistribution
        '
        Me.mnuFDistribution.Index = 3
        Me.mnuFDistribution.Text = "&F"
        '
        'mnuHypergeometric
        '
        Me.mnuHypergeometric.Index = 4
        Me.mnuHypergeometric.Text = "&Hypogeometric"
        '
        'mnuNormal
        '
        Me.mnuNormal.Index = 5
        Me.mnuNormal.Text = "&Normal"
        '
        'mnuPoisson
        '
        Me.mnuPoisson.Index = 6
        Me.mnuPoisson.Text = "&Poisson"
        '
        'mnuStudentt
        '
        Me.mnuStudentt.Index = 7
        Me.mnuStudentt.Text = "&Student t"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 8
        Me.MenuItem31.Text = "-"
        '
        'mnuComboFactPermu
        '
        Me.mnuComboFactPermu.Index = 9
        Me.mnuComboFactPermu.Text = "Permutations, C&ombinations, Factorials"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDescriptive, Me.MenuItem34, Me.MenuItem35, Me.MenuItem36, Me.MenuItem41, Me.MenuItem17, Me.mnuPower, Me.mnuSampleSize, Me.MenuItem10, Me.mnuAnova, Me.mnuCrosstab, Me.MenuItem14, Me.mnuRegression, Me.mnuCorrelation, Me.mnuTimeSeries, Me.MenuItem11, Me.MenuItem13})
        Me.MenuItem4.Text = "&Statistics"
        '
        'mnuDescriptive
        '
        Me.mnuDescriptive.Index = 0
        Me.mnuDescriptive.Text = "&Descriptive"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 1
        Me.MenuItem34.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnufrmFDistInterval, Me.mnufrmFDistValue})
        Me.MenuItem34.Text = "&Frequency Distributions"
        '
        'mnufrmFDistInterval
        '
        Me.mnufrmFDistInterval.Index = 0
        Me.mnufrmFDistInterval.Text = "&Interval"
        '
        'mnufrmFDistValue
        '
        Me.mnufrmFDistValue.Index = 1
        Me.mnufrmFDistValue.Text = "&Value"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 2
        Me.MenuItem35.Text = "-"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 3
        Me.MenuItem36.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHypotValue, Me.mnuHypotLS, Me.mnuHypotMP, Me.mnuPooledVariance})
        Me.MenuItem36.Text = "Hypothesis Test, &Means"
        '
        'mnuHypotValue
        '
        Me.mnuHypotValue.Index = 0
        Me.mnuHypotValue.Text = "&Hypothesized Value"
        '
        'mnuHypotLS
        '
        Me.mnuHypotLS.Index = 1
        Me.mnuHypotLS.Text = "&Large Sample"
        '
        'mnuHypotMP
        '
        Me.mnuHypotMP.Index = 2
        Me.mnuHypotMP.Text = "&Two Independent Samples"
        '
        'mnuPooledVariance
        '
        Me.mnuPooledVariance.Index = 3
        Me.mnuPooledVariance.Text = "&Pooled Variance"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 4
        Me.MenuItem41.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExcluPropor, Me.mnuHyoValPropor, Me.mnuHypotProporIndSamp, Me.mnuHypotProporOverlap})
        Me.MenuItem41.Text = "Hypothesis Test, Proportions"
        '
        'mnuExcluPropor
        '
        Me.mnuExcluPropor.Index = 0
        Me.mnuExcluPropor.Text = "&Exclusive Proportion"
        '
        'mnuHyoValPropor
        '
        Me.mnuHyoValPropor.Index = 1
        Me.mnuHyoValPropor.Text = "&Hypothesized Value"
        '
        'mnuHypotProporIndSamp
        '
        Me.mnuHypotProporIndSamp.Index = 2
        Me.mnuHypotProporIndSamp.Text = "&Independent Samples"
        '
        'mnuHypotProporOverlap
        '
        Me.mnuHypotProporOverlap.Index = 3
        Me.mnuHypotProporOverlap.Text = "&Overlapping Proportions"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 5
        Me.MenuItem17.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHypoVariance, Me.mnuHypoVarDiff})
        Me.MenuItem17.Text = "Hypothesis Test, &Variance"
        '
        'mnuHypoVariance
        '
        Me.mnuHypoVariance.Index = 0
        Me.mnuHypoVariance.Text = "Hypothesized &Variance"
        '
        'mnuHypoVarDiff
        '
        Me.mnuHypoVarDiff.Index = 1
        Me.mnuHypoVarDiff.Text = "&Difference "
        '
        'mnuPower
        '
        Me.mnuPower.Index = 6
        Me.mnuPower.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPowerMean, Me.mnuOperatingCharacteristics, Me.mnuPowerPropor})
        Me.mnuPower.Text = "&Power"
        '
        'mnuPowerMean
        '
        Me.mnuPowerMean.Index = 0
        Me.mnuPowerMean.Text = "&Means"
        '
        'mnuOperatingCharacteristics
        '
        Me.mnuOperatingCharacteristics.Index = 1
        Me.mnuOperatingCharacteristics.Text = "&Operating Characterics Distribution"
        '
        'mnuPowerPropor
        '
        Me.mnuPowerPropor.Index = 2
        Me.mnuPowerPropor.Text = "&Proportions"
        '
        'mnuSampleSize
        '
        Me.mnuSampleSize.Index = 7
        Me.mnuSampleSize.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSampleSizeMean, Me.mnuSampleSizeProportion})
        Me.mnuSampleSize.Text = "Sample Si&ze"
        '
        'mnuSampleSizeMean
        '
        Me.mnuSampleSizeMean.Index = 0
        Me.mnuSampleSizeMean.Text = "&Mean"
        '
        'mnuSampleSizeProportion
        '
        Me.mnuSampleSizeProportion.Index = 1
        Me.mnuSampleSizeProportion.Text = "&Proportion"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 8
        Me.MenuItem10.Text = "-"
        '
        'mnuAnova
        '
        Me.mnuAnova.Index = 9
        Me.mnuAnova.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOneway, Me.mnuOnewayControl, Me.mnuTwoway, Me.mnuTwowayControl, Me.mnuTwowayReplication, Me.mnuFactorial})
        Me.mnuAnova.Text = "&ANOVA"
        '
        'mnuOneway
        '
        Me.mnuOneway.Index = 0
        Me.mnuOneway.Text = "&Oneway"
        '
        'mnuOnewayControl
        '
        Me.mnuOnewayControl.Index = 1
        Me.mnuOnewayControl.Text = "OneWay &Control"
        '
        'mnuTwoway
        '
        Me.mnuTwoway.Index = 2
        Me.mnuTwoway.Text = "&Twoway"
        '
        'mnuTwowayControl
        '
        Me.mnuTwowayControl.Index = 3
        Me.mnuTwowayControl.Text = "T&woway Control"
        '
        'mnuTwowayReplication
        '
        Me.mnuTwowayReplication.Index = 4
        Me.mnuTwowayReplication.Text = "Twoway &Replication"
        '
        'mnuFactorial
        '
        Me.mnuFactorial.Index = 5
        Me.mnuFactorial.Text = "&Factorial"
        '
        'mnuCrosstab
        '
        Me.mnuCrosstab.Index = 10
        Me.mnuCrosstab.Text = "Cross &Tab (Contingency Table)"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 11
        Me.MenuItem14.Text = "-"
        '
        'mnuRegression
        '
        Me.mnuRegression.Index = 12
        Me.mnuRegression.Text = "Multiple and Stepwise &Regression"
        '
        'mnuCorrelation
        '
        Me.mnuCorrelation.Index = 13
        Me.mnuCorrelation.Text = "&Correlation"
        '
        'mnuTimeSeries
        '
        Me.mnuTimeSeries.Index = 14
        Me.mnuTimeSeries.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMovingAverage, Me.mnuDeseasonal, Me.mnuExponTS})
        Me.mnuTimeSeries.Text = "Ti&me Series"
        '
        'mnuMovingAverage
        '
        Me.mnuMovingAverage.Index = 0
        Me.mnuMovingAverage.Text = "&Moving Average"
        '
        'mnuDeseasonal
        '
        Me.mnuDeseasonal.Index = 1
        Me.mnuDeseasonal.Text = "&Deseasonalization"
        '
        'mnuExponTS
        '
        Me.mnuExponTS.Index = 2
        Me.mnuExponTS.Text = "&Exponential"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 15
        Me.MenuItem11.Text = "-"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 16
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbsNormalScores, Me.mnuCoxStuart, Me.mnuFriedman, Me.mnuKendall, Me.mnuKS1, Me.mnuKS2, Me.mnuKW, Me.mnuMannW, Me.mnuPoissonNP, Me.mnuSign, Me.mnuSignTestLarge, Me.mnuSpearman, Me.mnuWWLarge, Me.mnuWWSmall, Me.mnuWilcoxonRS, Me.mnuWilcoxonSR})
        Me.MenuItem13.Text = "&Non-parametric"
        '
        'mnuAbsNormalScores
        '
        Me.mnuAbsNormalScores.Index = 0
        Me.mnuAbsNormalScores.Text = "&Absolute Normal Scores"
        '
        'mnuCoxStuart
        '
        Me.mnuCoxStuart.Index = 1
        Me.mnuCoxStuart.Text = "&Cox-Stuart"
        '
        'mnuFriedman
        '
        Me.mnuFriedman.Index = 2
        Me.mnuFriedman.Text = "&Friedman"
        '
        'mnuKendall
        '
        Me.mnuKendall.Index = 3
        Me.mnuKendall.Text = "&Kendall's Coefficient of Concordance"
        '
        'mnuKS1
        '
        Me.mnuKS1.Index = 4
        Me.mnuKS1.Text = "Kolmogorov-Smirnov (&1 Sample), Lilliefors"
        '
        'mnuKS2
        '
        Me.mnuKS2.Index = 5
        Me.mnuKS2.Text = "Kolmogorov-Smirnov (&2 Sample)"
        '
        'mnuKW
        '
        Me.mnuKW.Index = 6
        Me.mnuKW.Text = "&Kruskal-Wallis"
        '
        'mnuMannW
        '
        Me.mnuMannW.Index = 7
        Me.mnuMannW.Text = "&Mann-Whitney (large and small sample)"
        '
        'mnuPoissonNP
        '
        Me.mnuPoissonNP.Index = 8
        Me.mnuPoissonNP.Text = "&Poisson"
        '
        'mnuSign
        '
        Me.mnuSign.Index = 9
        Me.mnuSign.Text = "Si&gn Test (Small Sample)"
        '
        'mnuSignTestLarge
        '
        Me.mnuSignTestLarge.Index = 10
        Me.mnuSignTestLarge.Text = "Sign Test (Large Sample)"
        '
        'mnuSpearman
        '
        Me.mnuSpearman.Index = 11
        Me.mnuSpearman.Text = "Spearma&n Rank Correlation"
        '
        'mnuWWLarge
        '
        Me.mnuWWLarge.Index = 12
        Me.mnuWWLarge.Text = "&Wald-Wolfowitz Runs Test (Large Sample)"
        '
        'mnuWWSmall
        '
        Me.mnuWWSmall.Index = 13
        Me.mnuWWSmall.Text = "Wald-Wolfowit&z Runs Test (Small Sample)"
        '
        'mnuWilcoxonRS
        '
        Me.mnuWilcoxonRS.Index = 14
        Me.mnuWilcoxonRS.Text = "Wilco&xon Signed Ranks Test (One Sample)"
        '
        'mnuWilcoxonSR
        '
        Me.mnuWilcoxonSR.Index = 15
        Me.mnuWilcoxonSR.Text = "Wilcoxon &Signed Ranks Test (Two Sample)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem21, Me.MenuItem24, Me.MenuItem25, Me.MenuItem26})
        Me.MenuItem5.Text = "&Graph"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 0
        Me.MenuItem21.Text = "2D Bar"
        '
        'MenuItem24
        '
        Me.MenuItem24.Checked = True
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Text = "3D Bar"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 2
        Me.MenuItem25.Text = "Line"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 3
        Me.MenuItem26.Text = "Scatterplot"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6})
        Me.MenuItem8.Text = "&Help"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "&About"
        '
        'frmMainMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(536, 273)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMainMenu"
        Me.Text = "Miveria 7.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
