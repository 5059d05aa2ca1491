' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' Property groups that more than one control has in the same shape.

Imports System.Collections.Generic
Imports Gigasoft.ProEssentials.Enums

Namespace Gigasoft.ProEssentials

    ''' <summary>Subsets and Points, common to every chart's PeData.</summary>
    Public MustInherit Class PeDataBase
        Friend ReadOnly Store As DataStore

        Friend Sub New(ByVal store As DataStore)
            Me.Store = store
        End Sub

        Public Property Subsets As Integer
            Get
                Return Store.Subsets
            End Get
            Set(ByVal value As Integer)
                Store.Subsets = value
                Store.Changed()
            End Set
        End Property

        Public Property Points As Integer
            Get
                Return Store.Points
            End Get
            Set(ByVal value As Integer)
                Store.Points = value
                Store.Changed()
            End Set
        End Property
    End Class

    ''' <summary>PeFont of every chart.</summary>
    Public NotInheritable Class PeFontProps
        Friend Sub New()
        End Sub

        Public Property Fixed As Boolean
        Public Property FontSize As FontSize = FontSize.Medium
        Public ReadOnly Property Label As New PeFontItem()
        Public ReadOnly Property MainTitle As New PeFontItem()
        Public ReadOnly Property SubTitle As New PeFontItem()
    End Class

    ''' <summary>PeFont.Label, PeFont.MainTitle and PeFont.SubTitle.</summary>
    Public NotInheritable Class PeFontItem
        Friend Sub New()
        End Sub

        Public Property Bold As Boolean
    End Class

    ''' <summary>PeString of Pe3do and Pego: titles, axis labels, point and subset labels.</summary>
    Public NotInheritable Class PeStringProps
        Friend ReadOnly PointLabelMap As New Dictionary(Of Integer, String)
        Private ReadOnly mSubsetLabels As New Dictionary(Of Integer, String)

        Friend Sub New()
        End Sub

        Public Property MainTitle As String = ""
        Public Property SubTitle As String = ""
        Public Property XAxisLabel As String = ""
        Public Property YAxisLabel As String = ""

        Public Property PointLabels(ByVal index As Integer) As String
            Get
                Return Lookup(PointLabelMap, index, "")
            End Get
            Set(ByVal value As String)
                PointLabelMap(index) = value
            End Set
        End Property

        Public Property SubsetLabels(ByVal index As Integer) As String
            Get
                Return Lookup(mSubsetLabels, index, "")
            End Get
            Set(ByVal value As String)
                mSubsetLabels(index) = value
            End Set
        End Property
    End Class

    ''' <summary>PeSpecial of Pe3do: the handle object that Api.PEvsetW is given.</summary>
    Public NotInheritable Class PeSpecialProps
        Private ReadOnly mHObject As IntPtr

        Friend Sub New(ByVal hObject As IntPtr)
            mHObject = hObject
        End Sub

        Public ReadOnly Property HObject As IntPtr
            Get
                Return mHObject
            End Get
        End Property
    End Class

End Namespace
