' Stand-in for the Krypton toolkit's colour button and its tool-strip host, which can't be had
' here: a plain button that shows its colour and lets the user pick another one.
Namespace Global.ComponentFactory.Krypton.Toolkit
    Public Class KryptonColorButton
        Inherits System.Windows.Forms.Button

        Private _selectedColor As System.Drawing.Color = System.Drawing.Color.Empty

        Public Property SelectedColor As System.Drawing.Color
            Get
                Return _selectedColor
            End Get
            Set(value As System.Drawing.Color)
                _selectedColor = value
                BackColor = If(value.IsEmpty, System.Drawing.SystemColors.Control, value)
            End Set
        End Property

        ''' <summary>
        ''' Clicking opens a ColorDialog here, whereas the Krypton button offers its colours from a
        ''' drop-down menu.
        ''' </summary>
        Protected Overrides Sub OnClick(e As System.EventArgs)
            MyBase.OnClick(e)
            Using dialog As New System.Windows.Forms.ColorDialog()
                If Not _selectedColor.IsEmpty Then dialog.Color = _selectedColor
                If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then SelectedColor = dialog.Color
            End Using
        End Sub
    End Class
End Namespace

Namespace Global.AC.ExtendedRenderer.Toolkit
    Public Class KryptonColorButtonToolStripMenuItem
        Inherits System.Windows.Forms.ToolStripControlHost

        Public Sub New()
            MyBase.New(New ComponentFactory.Krypton.Toolkit.KryptonColorButton())
        End Sub

        Public ReadOnly Property KryptonColorButtonControl As ComponentFactory.Krypton.Toolkit.KryptonColorButton
            Get
                Return CType(Control, ComponentFactory.Krypton.Toolkit.KryptonColorButton)
            End Get
        End Property
    End Class
End Namespace
