Public Class Form1
    ' Set by a change of the caption or its look, or by a click on a caption window; Timer1 then
    ' repaints the caption and clears it.
    Public RePaintFlg As Boolean
    ' The message for 現在視聴者数／MAX人数: ${1} stands for the current viewers, ${2} for the MAX.
    Public defaultIMMessage As String = "この配信は現在${1}人が見ています。${2}人で満員です。"

    Private Shared ReadOnly Serializer As New XmlSerializer(GetType(SaveDataClass))
    Private ReadOnly SaveFile As String = IO.Path.Combine(Application.StartupPath, "SaveData.xml")

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Missing or unreadable preferences leave the defaults as they are.
        Try
            Using stream As IO.Stream = IO.File.OpenRead(SaveFile)
                Dim data As SaveDataClass = Serializer.Deserialize(stream)
                FontDialog1.Font = New Font(data.UFontFamily, data.UFontSize, CType(data.UFontStyle, FontStyle))
                BaseColorButton.BackColor = Color.FromArgb(data.UBaseFontColor)
                BorderColorButton.BackColor = Color.FromArgb(data.UBaseFontBorder)
                BorderWidthUpDown.Value = data.UBaseFontBorderWidth
                ShadeColorButton.BackColor = Color.FromArgb(data.UBaseFontShade)
                ShadeCheckBox.Checked = data.UBaseFontShadeOn
                defaultIMMessage = data.UDefaultIMMessage
                AutoSaveCheckBox.CheckState = data.USaveAuto
                SoundCheckBox.CheckState = data.USaveSound
            End Using
        Catch
        End Try
        Form2.Show()
        RePaintFlg = True
    End Sub

    Private Sub Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaptionTextBox.TextChanged, BorderWidthUpDown.ValueChanged, ShadeCheckBox.CheckedChanged
        RePaintFlg = True
    End Sub

    Private Sub FontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontButton.Click
        If FontDialog1.ShowDialog() = DialogResult.OK Then RePaintFlg = True
    End Sub

    ' Each colour is kept as its button's BackColor.
    Private Sub ColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaseColorButton.Click, BorderColorButton.Click, ShadeColorButton.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            sender.BackColor = ColorDialog1.Color
            RePaintFlg = True
        End If
    End Sub

    Private Sub MessageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageButton.Click
        Using dialog As New MessageDialog()
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                defaultIMMessage = dialog.編集.Text
                RePaintFlg = True
            End If
        End Using
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AutoSaveCheckBox.Checked Then Save()
    End Sub

    Private Sub Save() Handles SaveButton.Click
        Dim data As New SaveDataClass()
        data.UFontFamily = FontDialog1.Font.Name
        data.UFontStyle = FontDialog1.Font.Style
        data.UFontSize = FontDialog1.Font.Size
        data.UBaseFontColor = BaseColorButton.BackColor.ToArgb()
        data.UBaseFontBorder = BorderColorButton.BackColor.ToArgb()
        data.UBaseFontBorderWidth = BorderWidthUpDown.Value
        data.UBaseFontShade = ShadeColorButton.BackColor.ToArgb()
        data.UBaseFontShadeOn = ShadeCheckBox.Checked
        data.UDefaultIMMessage = defaultIMMessage
        data.USaveAuto = AutoSaveCheckBox.CheckState
        data.USaveSound = SoundCheckBox.CheckState
        Using stream As IO.Stream = IO.File.Create(SaveFile)
            Serializer.Serialize(stream, data)
        End Using
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not (RePaintFlg OrElse Equals(Form2.Tag, "") OrElse Equals(Form3.Tag, "")) Then Return
        ' Draws on the window that is not showing and swaps, so the caption stays in place.
        Dim shown As Form = If(Form2.Visible, Form2, Form3)
        Dim other As Form = If(shown Is Form2, Form3, Form2)
        Dim focused As Boolean = ContainsFocus
        ' A current number of viewers and a MAX number, e.g. 12／100, fill in defaultIMMessage.
        other.BackgroundImage = DrawCaption(Regex.Replace(CaptionTextBox.Text, "^(\d+)[／/](\d+)$", defaultIMMessage))
        other.ClientSize = other.BackgroundImage.Size
        other.Left = shown.Left
        other.Top = shown.Top
        other.Show()
        shown.Hide()
        ' Showing a window takes the focus; typing goes on in Form1.
        If focused Then ActiveControl.Focus()
        Form2.Tag = Nothing
        Form3.Tag = Nothing
        RePaintFlg = False
        If SoundCheckBox.Checked Then My.Computer.Audio.Play(IO.Path.Combine(Application.StartupPath, My.Resources.soundName1))
    End Sub

    ''' <summary>
    ''' Draws the text filled with the base colour and outlined with the border colour, over its
    ''' shade when shade is on; the rest stays white, the caption windows' TransparencyKey.
    ''' </summary>
    Friend Function DrawCaption(ByVal text As String) As Bitmap
        Const ShadeOffset As Integer = 3
        Dim width As Integer = BorderWidthUpDown.Value
        Dim path As New Drawing2D.GraphicsPath()
        path.AddString(text, FontDialog1.Font.FontFamily, FontDialog1.Font.Style, FontDialog1.Font.SizeInPoints * 96 / 72, New Point(width, width), StringFormat.GenericDefault)
        Dim bounds As RectangleF = path.GetBounds()
        Dim caption As New Bitmap(CInt(Math.Ceiling(bounds.Right)) + width + ShadeOffset, CInt(Math.Ceiling(bounds.Bottom)) + width + ShadeOffset)
        Using g As Graphics = Graphics.FromImage(caption)
            g.Clear(Color.White)
            If ShadeCheckBox.Checked Then
                g.TranslateTransform(ShadeOffset, ShadeOffset)
                DrawOutlined(g, path, ShadeColorButton.BackColor, ShadeColorButton.BackColor, width)
                g.ResetTransform()
            End If
            DrawOutlined(g, path, BaseColorButton.BackColor, BorderColorButton.BackColor, width)
        End Using
        Return caption
    End Function

    ' The pen is centred on the outline and the fill covers its inner half, so it is twice the width.
    Private Shared Sub DrawOutlined(ByVal g As Graphics, ByVal path As Drawing2D.GraphicsPath, ByVal fill As Color, ByVal border As Color, ByVal width As Integer)
        If width > 0 Then
            Using pen As New Pen(border, width * 2)
                pen.LineJoin = Drawing2D.LineJoin.Round
                g.DrawPath(pen, path)
            End Using
        End If
        Using brush As New SolidBrush(fill)
            g.FillPath(brush, path)
        End Using
    End Sub
End Class
