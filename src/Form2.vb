''' <summary>
''' Drags itself with the left button and passes its position to Form3. On load it takes Form3's
''' position. Each move with the left button held shifts the window by the pointer's offset from the
''' stored grab point. On release it moves Form3 to the same spot, shows it and clears Form3.Tag,
''' and any click sets Form1.RePaintFlg.
''' </summary>
Public Class Form2
    Private mousePoint As Point

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf Form2_MouseDown
    End Sub

    Private Sub Form2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Form1.RePaintFlg = True
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = Form3.Left
        Me.Top = Form3.Top
    End Sub

    Private Sub Form2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Records where the left button went down, for MouseMove's drag.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Me.mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' e.X and e.Y are client coordinates, so grabbing at (10, 5) and moving to (14, 3)
            ' shifts the window 4 right and 2 up, which puts the grab point back under the
            ' pointer.
            Me.Left += e.X - Me.mousePoint.X
            Me.Top += e.Y - Me.mousePoint.Y
        End If
    End Sub

    Private Sub Form2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Form3.Left = Me.Left
        Form3.Top = Me.Top

        Form3.Show()
        Form3.Tag = ""
    End Sub
End Class
