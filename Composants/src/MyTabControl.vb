' Extends TabControl so the tab strip can be hidden, which is on by default. While HideTabs is
' True, Multiline reads as True, its setter stores True, and DisplayRectangle gives the pages the
' whole control bounds. Otherwise the page area is inset from the strip, computed from item size,
' row count, appearance and alignment.
Imports System.ComponentModel

<ToolboxBitmap(GetType(TabControl))> _
Public NotInheritable Class MyTabControl
    Inherits TabControl

#Region "::Variables"

    Dim _EnableHideTab As Boolean = True

#End Region ':: End Variables

#Region "::Propriétés"

#Region "::Propriété: HideTabs"

    <DefaultValue(True)> _
    <RefreshProperties(RefreshProperties.All)> _
    Public Property HideTabs() As Boolean
        Get
            Return _EnableHideTab
        End Get
        Set(ByVal value As Boolean)
            If _EnableHideTab = value Then Return
            _EnableHideTab = value
            ' Turning hiding on forces the base Multiline to True, while turning it off keeps the
            ' current value.
            If value Then
                Multiline = True
            End If
            UpdateStyles()
        End Set
    End Property

#End Region '::End Propriété: HideTabs

#Region "::Propriété: Multiline"

    <RefreshProperties(RefreshProperties.All)> _
    Public Overloads Property Multiline() As Boolean
        Get
            If HideTabs Then Return True
            Return MyBase.Multiline
        End Get
        Set(ByVal value As Boolean)
            If HideTabs Then
                MyBase.Multiline = True
            Else
                MyBase.Multiline = value
            End If
        End Set
    End Property

#End Region '::End Propriété: Multiline

#End Region ':: End Propriétés

#Region "::Overrides"

#Region "::Prop: DisplayRectangle"

    Public Overrides ReadOnly Property DisplayRectangle() As Rectangle
        Get
            If HideTabs Then Return New Rectangle(0, 0, Width, Height)
            Dim espace As Integer
            Dim tabHeight As Integer

            ' Top and Bottom sit at or below Bottom in the enum and use the item height as strip
            ' thickness, while the sides use the item width.
            If Alignment <= TabAlignment.Bottom Then
                espace = ItemSize.Height
            Else
                espace = ItemSize.Width
            End If

            ' Normal tabs of height 18 in 2 rows give 5 + 18 * 2 = 41, while buttons give (3 + 18)
            ' * 2 = 42.
            If Appearance = TabAppearance.Normal Then
                tabHeight = 5 + espace * RowCount
            Else
                tabHeight = (3 + espace) * RowCount
            End If

            ' The strip side gets the full tabHeight inset, and every other side gets 4 pixels.
            Select Case Alignment
                Case TabAlignment.Top
                    Return New Rectangle(4, tabHeight, Width - 8, Height - tabHeight - 4)
                Case TabAlignment.Bottom
                    Return New Rectangle(4, 4, Width - 8, Height - tabHeight - 4)
                Case TabAlignment.Left
                    Return New Rectangle(tabHeight, 4, Width - tabHeight - 4, Height - 8)
                Case TabAlignment.Right
                    Return New Rectangle(4, 4, Width - tabHeight - 4, Height - 8)
            End Select
        End Get
    End Property

#End Region '::End Prop: DisplayRectangle

#End Region ':: End Overrides

End Class
