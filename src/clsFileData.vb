' Reads a data file where each value is one 8-byte Double record and each variable's cases form
' one contiguous run. Starting records, case counts, digit settings and aliases come from the
' header given to the constructor. The file name is the header's name with its extension changed
' to .dat. OpenDataFile opens a file number that ReadData, ReadOneValue and ResetFilePointer use
' and CloseData releases, while the other readers open and close their own file number for a
' single pass. Values equal to MISSING mark missing cases.
Imports System.IO
Imports System.Security
Imports System.Security.Permissions
Public Class clsFileData
    Inherits clsFileHeader
    Private Const SIZEOFDOUBLE As Integer = 8
    Private mDataFileName As String
    ''' <summary>
    ''' The caller's header object itself, not a copy, so later changes to it are seen here.
    ''' </summary>
    Private mHeaderCopy As clsFileHeader
    Private mFileOutput As Stream
    Private mBinaryOut As BinaryWriter
    Private mBinaryIn As BinaryReader
    ''' <summary>
    ''' Opened by OpenDataFile or ResetFilePointer; ReadData and ReadOneValue need one of them to
    ''' have run first.
    ''' </summary>
    Private mFileNumber As Integer
    Public Sub New(ByRef temp As clsFileHeader)
        mHeaderCopy = temp
        mDataFileName = MakeFileName()
    End Sub


    ''' <summary>
    ''' OpenDataFile rebuilds the name from the header, so a value set here lasts only until that
    ''' call.
    ''' </summary>
    Public Property SetFileName() As String
        Get
            Return mDataFileName
        End Get
        Set(ByVal Value As String)
            mDataFileName = Value
        End Set
    End Property

    ''' <summary>
    ''' Replaces the text from the first dot onward with .dat, storing the result in mDataFileName
    ''' and also returning it: "survey.hdr" becomes "survey.dat". A name with no dot, or whose first
    ''' dot is its first character, is left as is.
    ''' </summary>
    Private Function MakeFileName() As String
        Dim pos As Integer
        Dim ext As String
        mDataFileName = mHeaderCopy.FileName
        If mDataFileName = "" Then Return ""

        pos = mDataFileName.IndexOf(".")
        If pos > 0 Then
            ext = mDataFileName.Substring(pos)
            mDataFileName = mDataFileName.Replace(ext, ".dat")
        End If

        Return mDataFileName
    End Function

    ''' <summary>
    ''' Returns the file name, or an empty string after a beep and a message when an IOException
    ''' occurs. The path is DataPath concatenated directly with the name, so DataPath must end with
    ''' a separator.
    ''' </summary>
    Public Function OpenDataFile() As String
        Dim fileCheck As Boolean
        Dim IOerror As IOException

        Dim FileIOPermission1 As FileIOPermission

        MakeFileName()
        Try
            fileCheck = File.Exists(DataPath & mDataFileName)
            mFileNumber = FreeFile()

            FileIOPermission1 = New FileIOPermission(FileIOPermissionAccess.Read Or FileIOPermissionAccess.Write Or FileIOPermissionAccess.Append, DataPath & mDataFileName)
            ' Record length 8 fits one Double. Records are numbered from 1, and a FileGet without
            ' a record number reads the next record, which ReadData relies on.
            FileOpen(mFileNumber, DataPath & mDataFileName, OpenMode.Random, , , 8)
        Catch IOerror
            Beep()
            MessageBox.Show("Error attempting to open " & mDataFileName & ". Abort")
            Return ""
        End Try

        Return mDataFileName
    End Function

    Public Sub OpenBinaryWriter()
        mBinaryOut = New BinaryWriter(mFileOutput)
    End Sub

    Public Sub CloseData()
        FileClose(mFileNumber)
    End Sub


    ''' <summary>
    ''' Reads the next record of the shared file, so repeated calls walk through it in order.
    ''' Returns the name of a matching alias, or the number formatted with the variable's digit
    ''' settings, or "Error" on an IOException.
    ''' </summary>
    Public Function ReadData(ByVal var As Integer) As String
        Dim k As Integer
        Static formath, formatr As String
        Dim ll, rr As Integer
        Dim callData As New VariableData
        Dim data As Double
        Dim error1 As System.IO.IOException
        formatr = "000000000000000"
        formath = "#######0"

        callData = mHeaderCopy.VariableInfo(var)

        ll = callData.DigitsLeft
        callData = mHeaderCopy.VariableInfo(var)
        rr = callData.DigitsRight

        ' Decimals are clamped to 4..15, the most that formatr holds.
        If rr < 4 Then rr = 4
        If rr > 15 Then rr = 15
        ' Keeps formath at least ll characters long for the Substring below.
        If ll > 8 Then
            For k = 0 To ll
                formath = formath & "#"
            Next
        End If
        ' Example: DigitsLeft 3 and DigitsRight 2 (raised to 4) give "###.0000", so 12.5 prints as
        ' "12.5000".
        formath = formath.Substring(0, ll) & "." & formatr.Substring(0, rr)
        Try
            FileGet(mFileNumber, data)
            If data = MISSING Then
                ' With the word as the format string, Format prints that text in place of the
                ' number.
                formath = "MISSING"
            Else
                '---------Check Alias--------
                callData = mHeaderCopy.VariableInfo(var)
                ' The first alias whose value equals the number supplies the result.
                If callData.AliasCount > 0 Then
                    For k = 0 To callData.AliasCount - 1
                        If data = mHeaderCopy.VariableInfo(var).ThisAlias(k).Value Then
                            Return mHeaderCopy.VariableInfo(var).ThisAlias(k).Name
                        End If
                    Next
                End If
                '----------------------------
            End If

            Return Format(data, formath)
        Catch error1
            Return "Error"
        End Try

    End Function

    ''' <summary>
    ''' Reopens the shared file so the next ReadData starts at record 1. Returns 1 if closing or
    ''' opening throws, else 0.
    ''' </summary>
    Public Function ResetFilePointer() As Integer
        Try
            FileClose(mFileNumber)
            mFileNumber = FreeFile()
            FileOpen(mFileNumber, DataPath & mDataFileName, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, 8)
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Copies variable n's values into vals from index 0 and returns how many were stored; vals
    ''' needs CaseCount(n) slots. Excluding missing data can make the result smaller than the case
    ''' count. On an error, the count reached so far is returned.
    ''' </summary>
    Public Function ReadOneVariable(ByVal vals() As Double, ByVal n As Integer, ByVal Exclude As Integer) As Integer
        Dim k, j, FileNum As Integer
        Dim temp As Double
        Dim position As Long, error1 As Exception

        Try
            FileNum = FreeFile()
            FileOpen(FileNum, DataPath & mDataFileName, OpenMode.Random, , , 8)
            ' Offsets are 1-based: with Offset 51, case 1 is record 51 and case 30 is record 80.
            position = mHeaderCopy(n) - 1 ' -1 to get rid of zero
            k = 0
            If 0 And (mHeaderCopy.CaseCount(n) > 350) Then
                MessageBox.Show("Too many variables/cases for Student version.", "Process Error")
                FileClose(FileNum)
                Return 0
            End If

            For j = 1 To mHeaderCopy.CaseCount(n)
                FileGet(FileNum, temp, j + position)

                If temp = MISSING And Exclude = EXCLUDEMISSINGDATA Then
                    'continue
                Else ' Load the value
                    vals(k) = temp
                    k += 1
                End If
            Next
            FileClose(FileNum)
        Catch error1
            temp = j
        End Try
        Return k
    End Function

    Public Function ReadRange(ByRef count As Integer, ByVal n As Integer, ByVal LowerLimit As Double, ByVal UpperLimit As Double) As Integer
        Dim k, FileNum As Integer
        Dim position As Long
        Dim p As Double
        FileNum = FreeFile()
        FileOpen(FileNum, DataPath & mDataFileName, OpenMode.Random, , , 8)
        position = mHeaderCopy(n) - 1 ' -1 to get rid of zero
        count = 0
        If 0 And (mHeaderCopy.CaseCount(n) > 350) Then
            MessageBox.Show("Too many variables/cases for Student version.", "Process Error")
            FileClose(FileNum)
            Return 0
        End If

        For k = 1 To mHeaderCopy.CaseCount(n)
            FileGet(FileNum, p, k + position)
            If p = MISSING Then Continue For
            If (p >= LowerLimit And p <= UpperLimit) Then
                count += 1
            End If
        Next

        FileClose(FileNum)
        ' Counts cases in the closed range LowerLimit to UpperLimit, missing values (MISSING)
        ' skipped. The same count is also passed back in count.
        Return count
    End Function

    ''' <summary>
    ''' Returns 0, or 1 after a message on any error. The counts come back through the ByRef
    ''' arguments.
    ''' </summary>
    Public Function ReadOverlap(ByVal index As Integer, ByVal lo1 As Double, ByVal hi1 As Double, ByVal lo2 As Double, ByVal hi2 As Double, ByRef count1 As Integer, ByRef count2 As Integer, ByRef overlap As Integer) As Integer
        Dim k, FileNum As Integer
        Dim position As Long
        Dim p As Double
        Try
            FileNum = FreeFile()
            FileOpen(FileNum, DataPath & mDataFileName, OpenMode.Random, , , 8)
            position = mHeaderCopy(index) - 1 ' -1 to get rid of zero
            count1 = 0
            count2 = 0
            overlap = 0
            If 0 And (mHeaderCopy.CaseCount(index) > 350) Then
                MessageBox.Show("Too many variables/cases for Student version.", "Process Error")
                FileClose(FileNum)
                Return 0
            End If

            ' Example: ranges 1..5 and 3..8 overlap on 3..5. A value of 4 adds to all three
            ' counts, while 7 adds only to count2. Disjoint ranges leave overlap at 0.
            For k = 1 To mHeaderCopy.CaseCount(index)
                FileGet(FileNum, p, k + position)
                If p = MISSING Then Continue For
                ' Each range is counted in full, so a value in both counts in count1 and count2.
                ' Overlap is counted on its own for values from Max(lo1, lo2) to Min(hi1, hi2).
                If (p >= lo1 And p <= hi1) Then
                    count1 += 1
                End If
                If (p >= lo2 And p <= hi2) Then
                    count2 += 1
                End If
                '--------get the overlap---------------------
                If (p >= Math.Max(lo1, lo2) And p <= Math.Min(hi1, hi2)) Then
                    overlap += 1
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Error reading data file")
            Return 1
        End Try

        FileClose(FileNum)
        Return 0
    End Function

    ''' <summary>
    ''' Collects variable n's distinct values into vals, which needs CaseCount(n) + 1 slots with
    ''' MISSING in every free one. Values already present are kept, and the number newly added is
    ''' returned.
    ''' </summary>
    Public Function ReadControlVariable(ByVal vals() As Double, ByVal n As Integer, ByVal Exclude As Integer) As Integer
        Dim k, cc, total, FileNum As Integer
        Dim position As Long
        Dim temp As Double

        FileNum = FreeFile()
        FileOpen(FileNum, DataPath & mDataFileName, OpenMode.Random, , , 8)
        position = mHeaderCopy(n) - 1 ' -1 to get rid of zero
        total = 0

        cc = mHeaderCopy.CaseCount(n)
        If 0 And (cc > 350) Then
            MessageBox.Show("Too many variables/cases for Student version.", "Process Error")
            FileClose(FileNum)
            Return 0
        End If

        For k = 1 To cc
            FileGet(FileNum, temp, k + position)
            If temp = MISSING And Exclude = EXCLUDEMISSINGDATA Then Continue For

            ' A match stops the scan, and the first MISSING slot takes a new value: cases 2, 1, 2
            ' give vals 2, 1 and a result of 2. A MISSING case matches the first free slot, so it
            ' is never stored.
            For j As Integer = 0 To cc
                If temp = vals(j) Then
                    Exit For
                Else 'can't assume that they are the last class
                    If temp <> vals(j) And vals(j) = MISSING Then
                        vals(j) = temp
                        total = total + 1
                        Exit For
                    End If
                End If
            Next j
        Next
        FileClose(FileNum)
        Return total
    End Function

    ' just reads the data values that correspond to a particular control value
    Public Function ReadOneControlVariable(ByVal vals() As Double, ByVal data As Integer, ByVal n As Integer, ByVal Exclude As Integer, ByVal Target As Double, ByRef sum As Double, ByRef ss As Double) As Integer
        Dim k, total, FileNum As Integer
        Dim position, controlPos As Long
        Dim control As Double
        Dim dataValue As Double

        ' Data and control values are read case by case in step for CaseCount(n) cases, so the
        ' data variable needs at least that many cases.
        FileNum = FreeFile()
        FileOpen(FileNum, DataPath & mDataFileName, OpenMode.Random, , , 8)
        position = mHeaderCopy(data) - 1 ' -1 to get rid of zero
        controlPos = mHeaderCopy(n) - 1
        total = 0
        sum = 0
        ss = 0
        If 0 And (mHeaderCopy.CaseCount(n) > 350) Then
            MessageBox.Show("Too many variables/cases for Student version.", "Process Error")
            FileClose(FileNum)
            Return 0
        End If

        ' Example: Target 1 with (control, data) pairs (1, 4), (2, 9), (1, 6) gives total 2, sum
        ' 10 and ss 52.
        For k = 1 To mHeaderCopy.CaseCount(n)
            FileGet(FileNum, dataValue, k + position)
            FileGet(FileNum, control, k + controlPos)

            ' Only cases whose control value equals Target and whose data value is present add to
            ' the count, the sum and the sum of squares.
            If control = Target And dataValue <> MISSING Then
                sum = dataValue + sum
                ss = dataValue * dataValue + ss
                total = total + 1
            End If

        Next
        FileClose(FileNum)
        Return total
    End Function

    ''' <summary>
    ''' Uses the shared file, so OpenDataFile must run first. Here WhichCase counts from 0, so with
    ''' Offset 51, case 0 is record 51.
    ''' </summary>
    Public Function ReadOneValue(ByVal Var As Integer, ByVal WhichCase As Integer, ByVal Exclude As Integer) As Double
        Dim pos As Long
        Dim temp As Double
        pos = mHeaderCopy(Var) + WhichCase
        FileGet(mFileNumber, temp, pos)
        If temp = MISSING And Exclude = EXCLUDEMISSINGDATA Then Return MISSING
        Return temp
    End Function
    ''' <summary>
    ''' Writes nothing: it shows a message and returns 1 on every call.
    ''' </summary>
    Public Function WriteData(ByVal val As Double, ByVal Position As Long) As Integer
        Try
            MessageBox.Show("New data files cannot be created with trial version.", "Process Error")
            Return 1
        Catch error1 As IOException
            Return 1
        End Try
    End Function

End Class
