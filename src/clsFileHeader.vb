''' <summary>
''' Holds the description of one data set read from a .hdr text file: the variable count, file
''' details and, for each variable, a VariableData record with digits, range, transform, case and
''' missing counts, sums and aliases. ReadHeaderFile must run before the indexed accessors, because
''' it sizes the arrays. It then derives each variable's case count and starting record in the
''' matching data file, which clsFileData reads through the default Offset property and CaseCount.
''' WriteHeaderFile stores nothing, and ReturnFileSize checks the set against fixed size limits.
''' </summary>
Public Class clsFileHeader
    Private mVariableCount As Integer = 0
    Private mFileName, mDescription As String
    Private mSecurity As Integer
    Private mCreator As String
    Private mDateCreated, mDateModified As Date
    ''' <summary>
    ''' Cases per variable, present plus missing, which is how many records the variable occupies in
    ''' the data file.
    ''' </summary>
    Private mCaseCounts() As Integer
    ''' <summary>
    ''' The 1-based record where each variable's first value lies in the data file; ReadHeaderFile
    ''' computes these rather than reading them from the header.
    ''' </summary>
    Private mPositionOffsets() As Long
    Private mVariables() As VariableData
    ''' <summary>
    ''' The selected variable that DigitsToRight reads and writes.
    ''' </summary>
    Private mSelectedIndex As Integer
    ''' <summary>
    ''' Total of all case counts, built by ReadHeaderFile.
    ''' </summary>
    Private mDigitsLeft, mDigitsRight, mObservations As Integer
    Private mTransform As String = ""
    Private FileNumber As Integer

    'Default constructor
    Public Sub New()
        mObservations = 0
        mSecurity = 0
        mCreator = CurrentUser
        mFileName = CurrentFile
        mDateCreated = Now()
        mDateModified = Now()
        mDigitsRight = 5
        mDigitsLeft = 8
    End Sub

    '------------Properties------------
    Default Public Property Offset(ByVal which As Integer) As Long
        Get
            Return mPositionOffsets(which)
        End Get
        Set(ByVal Value As Long)
            mPositionOffsets(which) = Value
        End Set
    End Property
    ''' <summary>
    ''' The same 1-based record offsets as the default property Offset.
    ''' </summary>
    Property FileLocation(ByVal which As Integer) As Long
        Get
            Return mPositionOffsets(which)
        End Get
        Set(ByVal Value As Long)
            mPositionOffsets(which) = Value
        End Set
    End Property
    ReadOnly Property CaseCount(ByVal which As Integer) As Integer
        Get
            Return mCaseCounts(which)
        End Get

    End Property

    Property VariableCount() As Integer
        Get
            Return mVariableCount
        End Get
        Set(ByVal Value As Integer)
            ' Zero or negative counts are ignored, and the old count is kept.
            If Value > 0 Then mVariableCount = Value
        End Set
    End Property

    Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            If Value.Length > 0 Then mFileName = Value
        End Set
    End Property

    Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            If Value.Length > 0 Then mDescription = Value
        End Set
    End Property

    Property Security() As Integer
        Get
            Return mSecurity
        End Get
        Set(ByVal Value As Integer)
            mSecurity = Value
        End Set
    End Property

    Property Creator() As String
        Get
            Return mCreator
        End Get
        Set(ByVal Value As String)
            If Value.Length > 0 Then mCreator = Value
        End Set
    End Property

    Property DateCreated() As Date
        Get
            Return mDateCreated
        End Get
        Set(ByVal Value As Date)
            mDateCreated = Value
        End Set
    End Property

    Property DateModified() As Date
        Get
            Return mDateModified
        End Get
        Set(ByVal Value As Date)
            mDateModified = Value
        End Set
    End Property

    Friend Property VariableInfo(ByVal index As Integer) As VariableData
        Get
            Return mVariables(index)
        End Get

        Set(ByVal Value As VariableData)
            mVariables(index) = Value
        End Set
    End Property

    Property Index() As Integer
        Get
            Return mSelectedIndex
        End Get
        Set(ByVal Value As Integer)
            mSelectedIndex = Value
        End Set
    End Property


    Property DigitsToLeft(ByVal index As Integer) As Integer
        Get
            Return mVariables(index).DigitsLeft
        End Get
        Set(ByVal Value As Integer)
            mVariables(index).DigitsLeft = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike DigitsToLeft, this uses the variable chosen by Index, so set Index first.
    ''' </summary>
    Property DigitsToRight() As Integer
        Get
            Return mVariables(Index()).DigitsRight
        End Get
        Set(ByVal Value As Integer)
            mVariables(Index()).DigitsRight = Value
        End Set
    End Property

    '--------------------------------------------------
    Public Function ReadHeaderFile(ByVal Filename As String) As Integer
        ' Reads the header named by Filename with its extension switched to .hdr, fills the
        ' fields, and then builds the record offsets. Returns 0 on success, 1 when CurrentFile is
        ' empty or reading fails, and 2 when a variable has more than 250000 cases.
        Dim result As Integer = 0
        Dim k As Integer
        Dim file As Integer, j As Integer, temp As String
        Dim error1 As Exception
        mObservations = 0

        If CurrentFile = Nothing Then
            MessageBox.Show("You must open the file first.")
            Return 1
        End If

        ' Example: "survey.dat" becomes "survey.hdr" and also becomes CurrentFile, while "survey"
        ' becomes "survey.hdr" and CurrentFile is unchanged.
        k = Filename.IndexOf(".")
        If k = -1 Then
            Filename = Filename & ".hdr"
        Else
            temp = Filename.Substring(k)
            Filename = Filename.Replace(temp, ".hdr")
            CurrentFile = Filename
        End If

        Try
            file = FreeFile()
            FileOpen(file, DataPath & Filename, OpenMode.Input)

            ' Fields are read in file order: count, file name, description, security, creator and
            ' two dates. These are followed, for each variable, by fifteen fields ending with the
            ' alias count and then that many name and value pairs.
            Input(file, mVariableCount)
            ReDim mCaseCounts(mVariableCount + 1)
            ReDim mPositionOffsets(mVariableCount + 1)

            Input(file, mFileName)
            Input(file, mDescription)
            Input(file, mSecurity)
            Input(file, mCreator)
            Input(file, mDateCreated)
            Input(file, mDateModified)

            ReDim mVariables(mVariableCount + 1)
            If mVariableCount > 0 Then
                For k = 0 To mVariableCount - 1
                    Input(file, mVariables(k).Name)
                    Input(file, mVariables(k).Description)
                    Input(file, mVariables(k).DigitsLeft)
                    Input(file, mVariables(k).DigitsRight)
                    Input(file, mVariables(k).MinValue)
                    Input(file, mVariables(k).MaxValue)
                    Input(file, mVariables(k).Intercept)
                    Input(file, mVariables(k).Slope)
                    Input(file, mVariables(k).Transform)
                    Input(file, mVariables(k).TotalCases)
                    Input(file, mVariables(k).TotalMissing)
                    ' Present plus missing cases, because every case has a record in the data
                    ' file.
                    mCaseCounts(k) = mVariables(k).TotalCases + mVariables(k).TotalMissing
                    mObservations = mObservations + mCaseCounts(k)
                    Input(file, mVariables(k).Sum)
                    Input(file, mVariables(k).SS)
                    Input(file, mVariables(k).DSS)
                    Input(file, mVariables(k).AliasCount)

                    If mVariables(k).AliasCount > 0 Then
                        ReDim Preserve mVariables(k).ThisAlias(mVariables(k).AliasCount + 1)
                        For j = 0 To mVariables(k).AliasCount - 1
                            Input(file, mVariables(k).ThisAlias(j).Name)
                            Input(file, mVariables(k).ThisAlias(j).Value)
                        Next
                    End If
                Next
            End If

        Catch error1
            ' Any exception ends the read with 1; fields read before it keep their new values.
            MessageBox.Show("Error reading file. File is probably already open.")
            result = 1
            Return result
        End Try

        '--------cumulative position offset if multiple variables
        '--------Offset[i] is where the data starts in the .dat file
        ReDim mPositionOffsets(mVariableCount + 1)
        mPositionOffsets(0) = 1
        For k = 1 To mVariableCount
            mPositionOffsets(k) = mPositionOffsets(k - 1) + mCaseCounts(k - 1)
            ' Returning 2 here leaves the later offsets at 0 and skips CloseFileHeader.
            If mCaseCounts(k - 1) > 250000 Then
                result = 2
                Return result
            End If
        Next
        CloseFileHeader()
        Return 0
    End Function

    Public Sub CloseFileHeader()
        FileClose(FileNumber)
    End Sub

    ''' <summary>
    ''' Writes nothing: it shows a message and returns 1.
    ''' </summary>
    Public Function WriteHeaderFile(ByVal Filename As String) As Integer
        Dim result As Integer = 0

        Try
            MessageBox.Show("New data files cannot be created with trial version.")
            Return 1
        Catch ex As Exception
            MessageBox.Show("Error Writing file")
            result = 1
            GoTo IOerror
        End Try


IOerror:
        FileClose(FileNumber)
        ReDim Preserve mVariables(mVariableCount + 1)
        Return result
    End Function

    Friend Sub GetAlias(ByVal WhichVariable As Integer, ByVal WhichAlias As Integer, ByRef temp As Aliases)
        ' With no aliases, the result is an empty name and value 0; otherwise WhichAlias must lie
        ' within the alias array.
        If mVariables(WhichVariable).AliasCount = 0 Then
            temp.Name = ""
            temp.Value = 0
        Else
            temp.Name = mVariables(WhichVariable).ThisAlias(WhichAlias).Name
            temp.Value = mVariables(WhichVariable).ThisAlias(WhichAlias).Value
        End If
    End Sub

    Public Function GetVariableName(ByVal WhichVariable As Integer) As String
        ' Indices above VariableCount return an empty string; the next three functions return 0
        ' under the same guard.
        If WhichVariable > mVariableCount Then Return ""
        Return mVariables(WhichVariable).Name
    End Function

    Public Function GetAliasCount(ByVal WhichVariable As Integer) As Integer
        If WhichVariable > mVariableCount Then Return 0
        Return mVariables(WhichVariable).AliasCount
    End Function

    Public Function GetCases(ByVal WhichVariable As Integer) As Integer
        If WhichVariable > mVariableCount Then Return 0
        Return mVariables(WhichVariable).TotalCases
    End Function

    Public Function GetMissing(ByVal WhichVariable As Integer) As Integer
        If WhichVariable > mVariableCount Then Return 0
        Return mVariables(WhichVariable).TotalMissing

    End Function

    ''' <summary>
    ''' Discards all variable records and makes room for indices 0 to HowBig + 1; always returns 1.
    ''' </summary>
    Public Function ResetVariableInfoSize(ByVal HowBig As Integer) As Integer
        ReDim mVariables(HowBig + 1)
        Return 1
    End Function

    Public Function GetMean(ByVal index As Integer) As Double
        ' TotalCases counts only the values present: Sum 30 and TotalCases 6 give 30 / 6 = 5. A zero
        ' divisor gives Infinity or NaN, not an exception.
        Return mVariables(index).Sum / mVariables(index).TotalCases
    End Function

    ''' <summary>
    ''' DSS is used as the sum of squared deviations: DSS 20 with TotalCases 6 gives Sqrt(20 / 5) =
    ''' 2. A single case makes the divisor zero, which gives Infinity or NaN.
    ''' </summary>
    Public Function GetSD(ByVal index As Integer) As Double
        Dim mean, temp As Double
        temp = mVariables(index).TotalCases
        mean = mVariables(index).Sum / temp
        Return Math.Sqrt(mVariables(index).DSS / (temp - 1))
    End Function

    ''' <summary>
    ''' A linear search that returns the first index whose name matches, or -1.
    ''' </summary>
    Public Function GetVariableIndex(ByVal name As String) As Integer
        For j As Integer = 0 To mVariableCount
            If mVariables(j).Name = name Then
                Return j
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Sums the case counts over all variables. Returns 0 after a message when there are more than
    ''' 10 variables or more than 350 cases in total, else 1. Example: counts of 100, 150 and 120
    ''' total 370, so the result is 0.
    ''' </summary>
    Public Function ReturnFileSize() As Integer
        Dim i, total As Integer
        total = 0
        For i = 0 To mVariableCount
            total = total + mCaseCounts(i)
        Next
        If mVariableCount > 10 Or total > 350 Then
            MessageBox.Show("The data set is too large. " & _
            "(Max variables = " & "10" & ", Max cases distributed across those variables = " & "350" & ")", "File Too Large")
            Return 0
        End If
        Return 1
    End Function

End Class
