''' <summary>
''' Paints tool strips and their drop-down menus with a white background, a pale highlight on
''' selected items, fixed fonts and text colours, and one coloured bottom border. Initialize sets
''' the image size and back colour when the renderer is attached. The paint overrides then run on
''' every repaint and share the three fields below.
''' </summary>
Public Class ClsToolbarRenderer
    Inherits System.Windows.Forms.ToolStripRenderer
    ''' <summary>
    ''' Used as both the fill and the outline colour for selected buttons, drop-down buttons and
    ''' menu items.
    ''' </summary>
    Private ow_MouseOverColor As Color = Color.FromArgb(237, 240, 248)
    ''' <summary>
    ''' These fonts are created once per renderer and reused for every item's text.
    ''' </summary>
    Private ow_TextFont As Font = New Font("Tahoma", 9, FontStyle.Regular)
    Private ow_SymbolFont As Font = New Font("Webdings", 14, FontStyle.Regular)

    ''' <summary>
    ''' The item named tsptitle keeps its own font but gets a blue text colour. Other items are
    ''' sorted by font name, so Webdings glyph items keep a symbol font in firebrick. The base call
    ''' comes last so it draws with the changed settings.
    ''' </summary>
    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        If e.Item.Name = "tsptitle" Then
            e.TextColor = Color.FromArgb(31, 92, 122)
        Else
            If e.Item.Font.Name <> "Webdings" Then
                e.TextFont = ow_TextFont
                e.TextColor = Color.FromArgb(77, 77, 77)
            Else
                e.TextFont = ow_SymbolFont
                e.TextColor = Color.Firebrick
            End If
        End If

        MyBase.OnRenderItemText(e)
    End Sub

    Protected Overrides Sub Initialize(ByVal toolStrip As ToolStrip)
        'set ImageScalingSize and BackColor

        toolStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        toolStrip.BackColor = Color.White
        ' Images on the strip are scaled to 22 by 22 pixels.
        MyBase.Initialize(toolStrip)
    End Sub

    Protected Overrides Sub OnRenderButtonBackground(ByVal e As ToolStripItemRenderEventArgs)
        Dim btn As ToolStripButton = CType(e.Item, ToolStripButton)
        Dim p As Pen = New Pen(ow_MouseOverColor)
        If btn.Selected Then
            ' Bounds are in strip coordinates but the graphics are item-relative, hence the move
            ' to (0,0). DrawRectangle covers one pixel beyond the width and height, so shrinking
            ' keeps the outline inside; a 30 by 25 button becomes a 28 by 23 rectangle.
            Dim rec As Rectangle = e.Item.Bounds
            rec.Width -= 2
            rec.Height -= 2
            rec.Location = New Point(0, 0)
            Using b As Brush = New SolidBrush(ow_MouseOverColor)
                e.Graphics.FillRectangle(b, rec)
            End Using
            e.Graphics.DrawRectangle(p, rec)
        End If
        ' The pen is disposed whether or not the item was selected.
        p.Dispose()
    End Sub

    ''' <summary>
    ''' This repeats the button highlight for drop-down buttons, with the same shrink and origin
    ''' shift.
    ''' </summary>
    Protected Overrides Sub OnRenderDropDownButtonBackground(ByVal e As ToolStripItemRenderEventArgs)
        Dim dropdown As ToolStripDropDownButton = CType(e.Item, ToolStripDropDownButton)
        Dim p As Pen = New Pen(ow_MouseOverColor)
        If dropdown.Selected Then
            Dim rec As Rectangle = e.Item.Bounds
            rec.Width -= 2
            rec.Height -= 2
            rec.Location = New Point(0, 0)
            Using b As Brush = New SolidBrush(ow_MouseOverColor)
                e.Graphics.FillRectangle(b, rec)
            End Using
            e.Graphics.DrawRectangle(p, rec)
        End If
        p.Dispose()
    End Sub

    Protected Overrides Sub OnRenderImageMargin(ByVal e As ToolStripRenderEventArgs)
        MyBase.OnRenderImageMargin(e)

        'drop's down's image margin
        'draw white back color
        Dim rec As Rectangle = New System.Drawing.Rectangle(0, 0, e.ToolStrip.Width + 1, e.ToolStrip.Height + 1)
        Using b As Brush = New SolidBrush(Color.White)
            e.Graphics.FillRectangle(b, rec)
        End Using

    End Sub

    Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
        Dim menuitem As ToolStripMenuItem = CType(e.Item, ToolStripMenuItem)

        'Drop down back color
        Dim rec As Rectangle = e.Item.Bounds
        Dim p As Pen = New Pen(ow_MouseOverColor)
        Dim g As Graphics = e.Graphics
        rec.Location = New Point(0, 0)
        ' Every menu item first gets a white fill and outline. A selected item is then painted
        ' again in the highlight colour over the same unshrunk rectangle.
        Using B As Brush = New SolidBrush(Color.White)
            e.Graphics.FillRectangle(B, rec)
        End Using
        e.Graphics.DrawRectangle(p, rec)
        If menuitem.Selected Then
            rec.Location = New Point(0, 0)
            Using B As Brush = New SolidBrush(ow_MouseOverColor)
                e.Graphics.FillRectangle(B, rec)
            End Using
            e.Graphics.DrawRectangle(p, rec)
        End If
        p.Dispose()
    End Sub
    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
        MyBase.OnRenderToolStripBorder(e)
        ' DrawBorder takes the left, top, right and bottom sides in that order; only the bottom is
        ' drawn, as a 2-pixel solid blue line.
        ControlPaint.DrawBorder(e.Graphics, e.AffectedBounds, Color.White, 0, ButtonBorderStyle.None, Color.White, 0, ButtonBorderStyle.None, Color.White, 0, ButtonBorderStyle.None, Color.FromArgb(37, 107, 142), 2, ButtonBorderStyle.Solid)
    End Sub
End Class
