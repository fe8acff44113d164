' Owner-draws a two-level list. Root nodes become full-width colored bands showing their text,
' child count and an up or down arrow. Child nodes show their text split into a leading part and a
' remainder, in two fonts, at the first match of the regex built from MySeparator. OnDrawNode runs
' only while DrawMode is an owner-draw mode. Child nodes that have children of their own are
' brought into view once, the first time they are painted.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Reflection

Public NotInheritable Class MyTreeView
    Inherits TreeView

    Dim m_ParentFont As New Font("", 10, FontStyle.Bold)
    Dim m_ChildFont As New Font("", 9)
    Dim bigFont As New Font("", 9)

    Dim myForeGSelect As New SolidBrush(Color.FromArgb(255, 254, 208, 25))
    Dim myBackG As New SolidBrush(Color.FromArgb(255, 105, 145, 188))
    Dim myForeGColor As New SolidBrush(Color.White)
    Dim myChildForeFcolor As New SolidBrush(Color.Black)

    ''' <summary>
    ''' Arrow images are read from resources embedded in this assembly when the control is created.
    ''' </summary>
    Dim imgDown As Image = Image.FromStream(Assembly.GetExecutingAssembly.GetManifestResourceStream("Composants.Fleche-Basse.png"))
    Dim imgUp As Image = Image.FromStream(Assembly.GetExecutingAssembly.GetManifestResourceStream("Composants.Fleche-Haute.png"))
    Dim myRegex As Regex = New Regex("")
    ''' <summary>
    ''' Nodes whose children have already had EnsureVisible run; entries are never removed.
    ''' </summary>
    Dim m_ShownNodes As New System.Collections.Generic.HashSet(Of TreeNode)

    ''' <summary>
    ''' The program's separator that follows the food name in a child node's text. Until it is set,
    ''' the whole text is drawn in MyChildFont.
    ''' </summary>
    Public WriteOnly Property MySeparator() As String
        Set
            ' Escape makes the separator match literally, so a separator such as "." or "|" splits
            ' only at that character.
            myRegex = New Regex(Regex.Escape(Value))
        End Set
    End Property

    Public Property MyParentFont() As Font
        Get
            Return m_ParentFont
        End Get
        Set
            m_ParentFont = Value
        End Set
    End Property

    Public Property MyChildFont() As Font
        Get
            Return m_ChildFont
        End Get
        Set
            m_ChildFont = Value
        End Set
    End Property

    Public Property BackGColor() As Color
        Get
            Return myBackG.Color
        End Get
        Set
            myBackG = New SolidBrush(Value)
        End Set
    End Property

#Region "Custom Draw for Treeview"

    Protected Overrides Sub OnDrawNode(e As System.Windows.Forms.DrawTreeNodeEventArgs)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias


        If IsNothing(e.Node.Parent) Then
            ' The band spans the whole control width, not just e.Bounds.
            g.FillRectangle(myBackG, 0, e.Bounds.Y, Me.Width, e.Bounds.Height)

            Dim ms As SizeF = g.MeasureString(e.Node.Text, Me.MyParentFont)

            ' Draw Number
            If e.Node.IsSelected Then
                ' Text starts 25 pixels in, leaving room for the 13-pixel arrow drawn at x + 2;
                ' the child count follows right after the measured text width.
                g.DrawString(e.Node.Text, Me.MyParentFont, myForeGSelect, e.Bounds.X + 25, e.Bounds.Top + 7)
                g.DrawString(e.Node.Nodes.Count.ToString(), Me.MyParentFont, myForeGSelect, e.Bounds.X + ms.Width + 25, e.Bounds.Top + 7)
            Else
                g.DrawString(e.Node.Text, Me.MyParentFont, myForeGColor, e.Bounds.X + 25, e.Bounds.Top + 7)
                g.DrawString(e.Node.Nodes.Count.ToString(), Me.MyParentFont, myForeGColor, e.Bounds.X + ms.Width + 25, e.Bounds.Top + 7)
            End If

            ' Draw Expand/Collapse Images

            If e.Node.IsExpanded Then
                g.DrawImage(imgUp, 2 + e.Bounds.Left, e.Bounds.Y + 8, 13, 13)
            Else
                g.DrawImage(imgDown, 2 + e.Bounds.Left, e.Bounds.Y + 8, 13, 13)
            End If
        Else
            ' Draw Child Node 


            Dim s As String() = New [String](2) {}
            ' s(0) is the text before the first separator match and s(1) everything from the
            ' separator on; with separator " - ", "Apple - 52 kcal" gives "Apple" and " - 52
            ' kcal".
            s(0) = myRegex.Split(e.Node.Text)(0)
            s(1) = e.Node.Text.Substring(s(0).Length, e.Node.Text.Length - s(0).Length)

            ' Measured in bigFont so the remainder starts where the leading part ends.
            Dim ms As SizeF = g.MeasureString(s(0), bigFont)

            If e.Node.IsSelected Then
                ' A selected child gets a full-width band in the same brush that colors selected
                ' root text.
                g.FillRectangle(myForeGSelect, 0, e.Bounds.Y, Me.Width, e.Bounds.Height)
                g.DrawString(s(0), bigFont, myChildForeFcolor, e.Bounds.X + 5, e.Bounds.Top + 8)
                g.DrawString(s(1), Me.MyChildFont, myChildForeFcolor, e.Bounds.X + 5 + ms.Width, e.Bounds.Top + 7)
            Else
                g.DrawString(s(0), bigFont, myChildForeFcolor, e.Bounds.X + 5, e.Bounds.Top + 8)
                g.DrawString(s(1), Me.MyChildFont, myChildForeFcolor, e.Bounds.X + 5 + ms.Width, e.Bounds.Top + 7)
            End If

            ' EnsureVisible expands this node and may scroll, and this runs only the first time the
            ' node is painted.
            If e.Node.Nodes.Count > 0 AndAlso m_ShownNodes.Add(e.Node) Then
                For i As Integer = 0 To e.Node.Nodes.Count - 1
                    e.Node.Nodes(i).EnsureVisible()
                Next
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Any mouse button selects the node; the base method is not called, so the NodeMouseClick
    ''' event is not raised.
    ''' </summary>
    Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
        If Not IsNothing(Me.HitTest(e.Location)) Then
            SelectedNode = e.Node
        End If
    End Sub
End Class
