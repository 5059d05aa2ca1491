' Test helper: writes a data set in the program's format (name.hdr + name.dat, see clsFileHeader.ReadHeaderFile
' and clsFileData) into a fresh folder and points DataPath and CurrentFile at it.
Imports System.Globalization
Imports System.Text

Public Class DataVar
    Public ReadOnly Name As String
    Public ReadOnly Values As Double()
    Public ReadOnly Aliases As String()
    Public Digits As Integer = 2

    ''' <summary>Alias k (0-based) stands for the value k + 1.</summary>
    Public Sub New(name As String, values As Double(), ParamArray aliases As String())
        Me.Name = name
        Me.Values = values
        Me.Aliases = aliases
    End Sub
End Class

Public Module TestData
    ''' <summary>Writes the data set into a new folder and makes it the open file.</summary>
    Public Function WriteDataSet(name As String, ParamArray vars As DataVar()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "ralvovan-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        DataPath = folder & "\"
        AddDataSet(name, vars)
        CurrentFile = name & ".hdr"
        ChDir(folder)
        Return folder
    End Function

    ''' <summary>Writes another data set into the folder DataPath names, leaving the open file as it is.</summary>
    Public Sub AddDataSet(name As String, ParamArray vars As DataVar())
        Dim folder = DataPath.TrimEnd("\"c)
        Dim inv = CultureInfo.InvariantCulture
        Dim q = Function(s As String) """" & s & """"
        Dim hdr As New StringBuilder()
        hdr.Append(vars.Length & vbCrLf)
        hdr.Append(String.Join(",", q(name & ".hdr"), q("Test data"), "0", q("Guest"), "#2024-01-15 09:30:00#", "#2024-02-01 14:45:00#") & vbCrLf)
        Using dat As New BinaryWriter(File.Create(Path.Combine(folder, name & ".dat")))
            For Each v In vars
                Dim present = v.Values.Where(Function(x) x <> MISSING).ToArray()
                Dim sum = present.Sum(), mean = If(present.Length > 0, sum / present.Length, 0)
                Dim fields As New List(Of String) From {
                    q(v.Name), q(v.Name), "8", v.Digits.ToString(),
                    If(present.Length > 0, present.Min(), 0).ToString("R", inv), If(present.Length > 0, present.Max(), 0).ToString("R", inv),
                    "0", "1", q(""), present.Length.ToString(), (v.Values.Length - present.Length).ToString(),
                    sum.ToString("R", inv), present.Sum(Function(x) x * x).ToString("R", inv),
                    present.Sum(Function(x) (x - mean) ^ 2).ToString("R", inv), v.Aliases.Length.ToString()}
                For k = 0 To v.Aliases.Length - 1
                    fields.Add(q(v.Aliases(k)))
                    fields.Add((k + 1).ToString())
                Next
                hdr.Append(String.Join(",", fields) & vbCrLf)
                For Each x In v.Values
                    dat.Write(x)
                Next
            Next
        End Using
        File.WriteAllText(Path.Combine(folder, name & ".hdr"), hdr.ToString(), Encoding.ASCII)
    End Sub
End Module
