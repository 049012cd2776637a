''' <summary>
''' Mirrors Form2. It drags itself with the left button, takes Form2's position on load, and on
''' release moves Form2 to its own position, shows it and clears Form2.Tag. A click sets
''' Form1.RePaintFlg.
''' </summary>
Public Class Form3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf Form3_MouseDown
    End Sub

    Private Sub Form3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Form1.RePaintFlg = True

    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = Form2.Left
        Me.Top = Form2.Top

    End Sub

    ''' <summary>
    ''' Holds the client point where the left button last went down; it stays (0, 0) until the first
    ''' press.
    ''' </summary>
    Private mousePoint As Point

    Private Sub Form3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Records where the left button went down, for MouseMove's drag.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Me.mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' Only the offset from the stored grab point is added, so the window follows the
            ' pointer without jumping.
            Me.Left += e.X - Me.mousePoint.X
            Me.Top += e.Y - Me.mousePoint.Y
        End If

    End Sub

    Private Sub Form3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        Form2.Left = Me.Left
        Form2.Top = Me.Top

        ' This goes through Form2's default instance, the same one whose position was just set.
        Form2.Show()
        Form2.Tag = ""

    End Sub
End Class
