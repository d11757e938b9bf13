''' <summary>
''' Modal prompt that shows a title, a message and the current user's name, and collects one line of
''' text. Callers construct it with a default and then call ShowDialog, which blocks until the form
''' closes and returns value instead of a DialogResult. The OK button and the Enter key each copy
''' the text box into value before closing.
''' </summary>
Public Class InputBoxFrm

    Public value As String

    Public Sub New(ByVal title As String, ByVal [text] As String, ByVal defaultValue As String)
        InitializeComponent()

        LblCurrentUser.Text = ctx.TscUser.UsrName
        LblTitle.Text = title
        LblText.Text = [text]
        ' Seeded with the default so that closing through Cancel returns it unchanged; OK or Enter
        ' return the field, which starts with the default too.
        value = defaultValue
        TxtInput.Text = defaultValue
        SetResources()
    End Sub

    Private Sub SetResources()
        Me.Text = My.Resources.MobileLang.AppName
        OK_Button.Text = My.Resources.MobileLang.AppOkBtn
        Cancel_Button.Text = My.Resources.MobileLang.AppCancelBtn
    End Sub

    ''' <summary>
    ''' Shadows hides rather than overrides the base method, so a call made through a Form-typed
    ''' reference runs the base ShowDialog and gets a DialogResult, not the text.
    ''' </summary>
    Public Shadows Function ShowDialog() As String
        MyBase.ShowDialog()
        Return value
    End Function

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        value = TxtInput.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmInputBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Focus is set so that typing goes straight into the field.
        TxtInput.Focus()
    End Sub

    Private Sub TxtInput_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInput.KeyUp
        Try
            ' Enter submits exactly like OK.
            If e.KeyCode = Keys.Enter Then
                value = TxtInput.Text
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Return
            End If
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub

End Class
