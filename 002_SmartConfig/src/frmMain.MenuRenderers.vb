' Repaints tool strip item backgrounds in a pale blue-grey scheme, highlighting selected items in
' light steel blue. Each renderer overrides one background event of ToolStripProfessionalRenderer
' and takes effect once assigned as a control's Renderer.
Imports SmartConfig.GlobalClass

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '#### Begin ####

    Delegate Sub Delegate_UpdateText(ByVal [text] As String)

    Public Class MenuStripRenderer
        Inherits ToolStripProfessionalRenderer
        ''' <summary>
        ''' Forces black text, then fills the whole item, from the origin of its local drawing
        ''' surface, with the highlight or plain background according to selection.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
            Dim f As Font = e.ToolStrip.Font
            Dim rect As New Rectangle(Point.Empty, e.Item.Size)
            e.Item.ForeColor = Color.Black
            e.Item.BackColor = Color.FromArgb(228, 232, 239)
            e.Graphics.DrawString(e.Item.ToString(), f, Brushes.LightSteelBlue, New Point(e.Item.Bounds.X, e.Item.Bounds.Y))
            ' IIf evaluates both colours and returns Object, converted back to Color here.
            Dim _color As Color = IIf(e.Item.Selected, Color.LightSteelBlue, Color.FromArgb(228, 232, 239))
            Using b As New SolidBrush(_color)
                e.Graphics.FillRectangle(b, rect)
            End Using
        End Sub
    End Class

    Partial Private Class MyRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderButtonBackground(ByVal e As ToolStripItemRenderEventArgs)
            Dim f As Font = e.ToolStrip.Font
            Dim rect As New Rectangle(Point.Empty, e.Item.Size)
            e.Item.ForeColor = Color.Black
            e.Item.BackColor = Color.FromArgb(228, 232, 239)
            e.Graphics.DrawString(e.Item.ToString(), f, Brushes.Red, New Point(e.Item.Bounds.X, e.Item.Bounds.Y))
            Dim _color As Color = IIf(e.Item.Selected, Color.LightSteelBlue, Color.FromArgb(228, 232, 239))
            Using b As New SolidBrush(_color)
                e.Graphics.FillRectangle(b, rect)
            End Using

            ' A checked toggle button gets a solid light steel blue fill; any other item goes to
            ' the base renderer, which paints over the fill above.
            Dim b1 As ToolStripButton = TryCast(e.Item, ToolStripButton)
            Dim brush As Brush = Brushes.LightSteelBlue
            If b1 IsNot Nothing AndAlso b1.CheckOnClick AndAlso b1.Checked Then

                Dim rect1 As New Rectangle(Point.Empty, e.Item.Size)
                e.Graphics.FillRectangle(brush, rect1)
            Else
                MyBase.OnRenderButtonBackground(e)
            End If
        End Sub
    End Class
End Class
'#### End ####
