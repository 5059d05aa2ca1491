' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' The Api module: PEvsetW hands a block of Singles to the chart whose PeSpecial.HObject is given.

Imports System.Runtime.CompilerServices

Namespace Gigasoft.ProEssentials

    Public Module Api

        ''' <summary>
        ''' Stores count values, read from first onwards (first is one element of a Single array), as
        ''' X (property 2135), Y (2140) or Z (2900) data of the chart whose handle object is hObject.
        ''' Value k goes to subset k \ Points, point k Mod Points. Unknown handles and properties are
        ''' ignored.
        ''' </summary>
        Public Sub PEvsetW(ByVal hObject As IntPtr, ByVal [property] As Integer, ByRef first As Single, ByVal count As Integer)
            Dim store As DataStore = DataStore.Find(hObject)
            If store Is Nothing Then Return

            Dim kind As Integer
            Select Case [property]
                Case 2135
                    kind = DataStore.KindX
                Case 2140
                    kind = DataStore.KindY
                Case 2900
                    kind = DataStore.KindZ
                Case Else
                    Return
            End Select

            For i As Integer = 0 To count - 1
                Dim value As Single = Unsafe.Add(first, i)
                If store.Points > 0 Then
                    store.SetValue(kind, i \ store.Points, i Mod store.Points, value)
                Else
                    store.SetValue(kind, 0, i, value)
                End If
            Next
        End Sub

    End Module

End Namespace
