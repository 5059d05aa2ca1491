''' <summary>
''' Holds the program-wide shared state: record layouts for variables, aliases, summaries, groups
''' and distributions; the open file's header and data objects; edition limits; and many integer
''' constants that act as slot numbers into result arrays for ANOVA, regression and other tables.
''' Everything is Public in a Module, so any form or class reads and writes these values directly,
''' with no locking or ownership rules. Field initializers run once, top to bottom, when the module
''' is first touched, which matters for CurrentFileData, DataPath, DoGraph and indices. Slot
''' constants from different tables reuse the same numbers, so each value means something only
''' inside its own group. For example, SUM_SQUARE_ROW and BARTLETT are both 10, and RSTD_ERROR and
''' HCOEF are both 2.
''' </summary>
Module Globals
    Structure VariableData
        Dim Name As String
        Dim Description As String
        Dim DigitsLeft As Integer
        Dim DigitsRight As Integer
        Dim MinValue As Double
        Dim MaxValue As Double
        Dim Intercept As Double
        Dim Slope As Double
        Dim Transform As String
        Dim TotalCases As Integer
        Dim TotalMissing As Integer
        Dim Sum As Double
        Dim SS As Double
        Dim DSS As Double
        Dim AliasCount As Integer    'number of Aliases assigned for this variable
        Dim ThisAlias() As Aliases  'This variable's array of Aliases()
    End Structure
    Structure Aliases
        Dim Name As String
        Dim Value As Double
    End Structure
    Structure Summary
        Dim Who As Integer
        Dim Mean As Double
        Dim SD As Double
    End Structure
    Structure Group
        Dim val As Double
        Dim sum As Double
        Dim count As Integer
    End Structure
    Structure DistributionList
        Dim ThisEvent As Integer
        Dim Prob As Double
        Dim CumProb As Double
        Dim Count As Integer
    End Structure
    Structure Distribution
        Dim DF1 As Long
        'DegreesOfFreedom 1
        Dim DF2 As Long
        'DegreesOfFreedom 2
        Dim Stat As Double
        'The statistic value (F-Stat, T-Stat, R)
        Dim Prob1 As Double
        '.05
        Dim Prob2 As Double
        '.01
    End Structure

    Public CurrentUser As String
    Public CurrentFile As String
    Public CurrentData As String
    'Path of directory containing exe files
    Public ExePath As String
    Public ErrorFlag As Integer
    Public CurrentFileHeader As New clsFileHeader
    Public CurrentFileData As New clsFileData(CurrentFileHeader)
    Public Const MAINMENUTITLEBAR As String = "Miveria 7.0  Open File: "
    Public Const MAXSTUDENTVARIABLES As Integer = 10
    Public Const MAXSTUDENTCASES As Integer = 350
    Public Const MAXSTANDARDVARIABLES As Integer = 2000
    Public Const MAXSTANDARDCASES As Integer = 250000
    Public GraphType As Integer
    'Choosea Graph module is called from, and then pass
    'that module what type (2d,3d,etc) it should be running
    Public Const STANDARD As Integer = 0
    Public Const STUDENT As Integer = 1
    Public Const TRIAL As Integer = 2
    Public Const PROFESSIONAL As Integer = 3
    Public Const DISTRIBUTIONVERSION As Integer = 2
    Public Const MAXVARIABLES As Integer = 2000
    Public Const MAXCASES As Integer = 250000
    Public Const MAXVAL As Double = 1.0E+308
    Public Const TOOMANYVARIABLES As Integer = 1
    Public Const TOOMANYCASES As Integer = 2
    Public Const MISSING As Double = 1.0E-308
    Public Const READERROR As Double = 2.0E-308
    Public Const M_PI As Double = 3.14159265358979
    Public Const M_PI_1 As Double = 0.318309886183791
    Public Const M_PI_2 As Double = 0.636619772367582
    Public Const M_E As Double = 2.718282
    Public Const M_1_PI As Double = 0.318309886183791
    Public Const M_2_PI As Double = 0.636619772367581
    Public Const MAXPROBS As Integer = 50
    Public Const PROBMAX As Double = 0.99999999
    Public Const PROBMIN As Double = 1.0E-08
    Public Const ALPHA_05 As Double = 1.64485364
    Public Const ALPHA_025 As Double = 1.959964
    Public Const ONOVA As Integer = 0
    Public Const TNOVA As Integer = 1
    Public Const RNOVA As Integer = 2
    Public Const ALL As Integer = 0
    Public Const SOME As Integer = 1
    Public Const FILES As Integer = 2
    Public Const USESOMEVARS As Integer = 0
    Public Const USEALLVARS As Integer = 1
    Public Const COVS As Integer = 0
    Public Const COVP As Integer = 1
    Public Const CORR As Integer = 2
    Public Const COL_VALS As Integer = 0
    Public Const ROW_VALS As Integer = 1
    Public Const GROUP_VALS As Integer = 2
    Public Const QUIT As Integer = -1
    Public Const SUM_SQUARE_TOTAL As Integer = 0
    Public Const SUM_SQUARE_COLUMN As Integer = 1
    Public Const SUM_SQUARE_ERROR As Integer = 2
    Public Const DOF_COL_MEAN As Integer = 3
    Public Const DOF_ERROR As Integer = 4
    Public Const DOF_TOTAL As Integer = 5
    Public Const MEAN_SQ_COL As Integer = 6
    Public Const MEAN_SQ_ERROR As Integer = 7
    Public Const F_STAT As Integer = 8
    Public Const PROB As Integer = 9
    Public Const BARTLETT As Integer = 10
    Public Const ANOVA_MEANS As Integer = 0
    Public Const ANOVA_ANSWERS As Integer = 1
    Public Const ANOVA_DUNCANS As Integer = 2
    Public Const ANOVA_NEWMAN As Integer = 3
    Public Const SUM_SQUARE_ROW As Integer = 10
    Public Const DOF_ROW_MEAN As Integer = 11
    Public Const MEAN_SQ_ROW As Integer = 12
    Public Const F_STAT_ROW As Integer = 13
    Public Const ROW_PROB As Integer = 14
    Public Const SUM_SQUARE_INTER As Integer = 15
    Public Const DOF_INTER_MEAN As Integer = 16
    Public Const MEAN_SQ_INTER As Integer = 17
    Public Const F_STAT_INTER As Integer = 18
    Public Const INTER_PROB As Integer = 19
    Public Const LAST_ONE As Integer = 11
    Public Const LAST_ONE_TWOWAY As Integer = 15
    Public Const LAST_ONE_COMPLEX As Integer = 20
    Public Const FORWARD As Integer = 0
    Public Const BACKWARD As Integer = 1
    Public Const RAWDATA As Integer = 0
    Public Const RANKEDDATA As Integer = 1
    Public Const HRESULTS As Integer = 0
    Public Const HMAT As Integer = 1
    Public Const HCOEF As Integer = 2
    Public Const HSTDERROR As Integer = 3
    Public Const HBETAS As Integer = 4
    Public Const HTS As Integer = 5
    Public Const HTPROB As Integer = 6
    Public Const HSTEPORDER As Integer = 7
    Public Const HVARORDER As Integer = 8
    Public Const HVARS As Integer = 9
    Public Const HINDEX As Integer = 10
    Public Const HMEANS As Integer = 11
    Public Const HRESIDUALS As Integer = 12
    Public Const HSUPPORT As Integer = 13
    Public Const RINTERCEPT As Integer = 0
    Public Const RFSTAT As Integer = 1
    Public Const RSTD_ERROR As Integer = 2
    Public Const RSTDERR_DOF As Integer = 3
    Public Const RR As Integer = 4
    Public Const RR_SQR As Integer = 5
    Public Const RR_SQR_ADJ As Integer = 6
    Public Const RPROPOR As Integer = 7
    Public Const RCUM_PROPOR As Integer = 8
    Public Const RSUM_SQR As Integer = 9
    Public Const RSUM_SQR_DOF As Integer = 10
    Public Const RMEAN_SQR As Integer = 11
    Public Const RMEAN_SQR_F As Integer = 12
    Public Const RMEAN_SQR_P As Integer = 13
    'Exporting data from clsFileData during save or save as.
    Public CurrentExportType As Integer
    'EXCELWK4=1,EXCELWK3,EXCEL5,Comma,StringComma,StringWhiteSpace,Ascii,Access
    Public CurrentChoice As Integer
    Public Const RESSUM_SQR As Integer = 15
    Public Const RRESID_DOF As Integer = 16
    Public Const RESID_MEAN_SQR As Integer = 17
    Public Const TOTAL_SUM_SQR As Integer = 18
    Public Const TOTAL_DOF As Integer = 19
    Public Const DURBIN_WATSON As Integer = 20
    Public Const RESSD_VSD As Integer = 21
    Public Const RESID_STD_DEV As Integer = 22
    Public Const DINTEGER As Integer = 0
    Public Const DLONG As Integer = 1
    Public Const DTEXT As Integer = 2
    Public Const DDATETIME As Integer = 4
    Public Const DCURRENCY As Integer = 5
    Public Const DMEMO As Integer = 6
    Public Const DDOUBLE As Integer = 7
    Public Const DSINGLE As Integer = 8
    Public Const EXCLUDEMISSINGDATA As Integer = 1
    Public Const INCLUDEMISSINGDATA As Integer = 0
    Public Const TABDELIMITED As Integer = 0
    Public Const COMMADELIMITED As Integer = 1
    Public Const GRAPH2D As Integer = 1
    Public Const GRAPH3D As Integer = 2
    Public Const GRAPHLINE As Integer = 3
    Public Const GRAPHSCATTER As Integer = 4
    Public Const COEFFICIENTS As Integer = 0
    Public Const ANOVATABLE As Integer = 1
    Public Const CORRELATION As Integer = 2
    Public Const REGRESIDUALS As Integer = 3
    Public DoGraph As New clsGraph
    Public mean_index As Integer
    '-/* index into the means matrices and vectors depending on */
    '  effect_type.*/
    Public NumberSelected As Integer
    '/* sort_range depends on MAXSTUDENTVARIABLES OR MAXVARIABLES */
    Public sort_range As Integer
    Public DataPath As String = CurDir() & "\..\RalvovanData"
    Public PrinterOptions(5) As Integer
    Public AnovaChoice As Integer
    Public duncans(,) As Double
    Public newman(,) As Double
    Public lsd(,) As Double
    Public tukey() As Double

    Public indices() As Integer = New Integer() {DOF_COL_MEAN, DOF_ROW_MEAN, DOF_INTER_MEAN}
    Public alpha As Double = 0.05

End Module
