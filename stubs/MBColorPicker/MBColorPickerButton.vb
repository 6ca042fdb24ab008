' Stand-in for the outside MBColorPicker palette button, which no package registry serves.
' The look properties only hold the values that Form1's designer sets. The real work is done:
' a click drops a palette of colour swatches under the button, and choosing one sets
' PickedColor and raises PickedColorChange.
Namespace Global.MBColorPicker

    Public Class MBColorPickerButton
        Inherits Button

        Public Enum MB_Arrow
            Down_Corner
        End Enum

        Public Enum MB_GroupPos
            Off
        End Enum

        Public Enum MB_ShowBase
            Auto
        End Enum

        Public Enum MB_SplitButton
            None
        End Enum

        Public Enum MB_SplitLocation
            Left
        End Enum

        ''' <summary>
        ''' Raised only when a swatch is chosen; setting PickedColor from code raises nothing.
        ''' </summary>
        Public Event PickedColorChange(ByVal Color As Color)

        Public Property Arrow As MB_Arrow
        Public Property BaseColor As Color
        Public Property BaseStrokeColor As Color
        Public Property GroupPosition As MB_GroupPos
        Public Property ImageSize As Size
        Public Property MenuListPosition As Point
        Public Property OnColor As Color
        Public Property OnStrokeColor As Color
        Public Property PickedColor As Color
        Public Property PressColor As Color
        Public Property PressStrokeColor As Color
        Public Property ShowBase As MB_ShowBase
        Public Property SplitButton As MB_SplitButton
        Public Property SplitDistance As Integer
        Public Property SplitLocation As MB_SplitLocation

        Public Sub New()
            ' The palette lives in the button's own menu, one item per swatch.
            ContextMenuStrip = New ContextMenuStrip()
            For Each swatchColor As Color In New Color() {Color.Black, Color.White, Color.Gray, Color.Silver, Color.Red, Color.Maroon, Color.Orange, Color.Yellow, Color.Olive, Color.Lime, Color.Green, Color.Cyan, Color.Teal, Color.Blue, Color.Navy, Color.Magenta, Color.Purple}
                Dim swatch As New Bitmap(16, 16)
                Using g As Graphics = Graphics.FromImage(swatch)
                    g.Clear(swatchColor)
                End Using
                Dim item As New ToolStripMenuItem(swatchColor.Name, swatch)
                item.Tag = swatchColor
                AddHandler item.Click, AddressOf Swatch_Click
                ContextMenuStrip.Items.Add(item)
            Next
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' The form's own Click handlers run before the palette drops down.
            MyBase.OnClick(e)
            ContextMenuStrip.Show(Me, New Point(0, Height))
        End Sub

        Private Sub Swatch_Click(ByVal sender As Object, ByVal e As EventArgs)
            PickedColor = CType(CType(sender, ToolStripItem).Tag, Color)
            RaiseEvent PickedColorChange(PickedColor)
        End Sub
    End Class
End Namespace
