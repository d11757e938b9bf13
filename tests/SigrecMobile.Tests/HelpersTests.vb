Imports System.Drawing

''' <summary>
''' The helpers the screens rest on: Excepciones, Util, InputBoxFrm, SelectNextControlFocusable and
''' ImageButton.
''' </summary>
Public Class HelpersTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so TestHost.Start runs before every
    ''' test here.
    ''' </summary>
    Public Sub New()
        TestHost.Start()
    End Sub

    <Fact>
    Public Sub GetMessageTurnsAKnownCodeIntoItsTextAndPassesAnUnknownOneThrough()
        Assert.Equal("Usuario no autorizado!", Excepciones.GetMessage("Server was unable to process request. ---> USR-010"))
        Assert.Equal("XYZ-999 algo paso", Excepciones.GetMessage("XYZ-999 algo paso"))
        ' "(404) Not Found" counts as a known text and XYZ-999 does not. The result is passed
        ' through CBool because Contains is not read as a plain Boolean.
        Assert.True(CBool(Excepciones.Contains("(404) Not Found")))
        Assert.False(CBool(Excepciones.Contains("XYZ-999")))
    End Sub

    <Fact>
    Public Sub UtilConversionsFallBackOnBadInput()
        ' Bad input falls back to a value instead of throwing: 0 for the plain decimal, Nothing
        ' for the nullable one, and Date.MinValue for a date with month 13 and day 45.
        Assert.Equal(0D, Util.CTypeDecimal("abc"))
        Assert.Null(Util.CTypeNDecimal("abc"))
        Assert.Equal(New Date(2026, 12, 15), Util.CTypeDate("15/12/2026", "dd/MM/yyyy"))
        Assert.Equal(Date.MinValue, Util.CTypeDate("2026-13-45", "yyyy-MM-dd"))
        ' 29 February passes in 2024, a leap year, and fails in 2023. Month 13 fails whatever the
        ' day.
        Assert.True(Util.ValidarFecha(29, 2, 2024))
        Assert.False(Util.ValidarFecha(29, 2, 2023))
        Assert.False(Util.ValidarFecha(1, 13, 2024))
        Assert.True(Util.ValidarNumero("7"c))
        Assert.False(Util.ValidarNumero("a"c))
    End Sub

    <Fact>
    Public Sub InputBoxGivesTheTypedValueOnEnterAndTheDefaultOnCancelOrAnUntouchedOk()
        OnUi(Sub()
                 ' A user is put in ctx before any InputBoxFrm is created.
                 ctx.TscUser = New TscUsersVOSDO()
                 WhenOpen("InputBoxFrm", Sub(f)
                                             Dim box As InputBoxFrm = f
                                             box.TxtInput.Text = "escrito"
                                             ' The box is driven by Enter's KeyUp, not KeyDown,
                                             ' the same point where IndexFrm's password field acts
                                             ' on Enter.
                                             Raise(box.TxtInput, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                                         End Sub)
                 ' ShowDialog here gives back a String rather than a DialogResult. Enter gives
                 ' what was typed, while Cancel, and OK with the field untouched, both give the
                 ' default.
                 Assert.Equal("escrito", New InputBoxFrm("Titulo", "Texto", "defecto").ShowDialog())
                 WhenOpen("InputBoxFrm", Sub(f) CType(f, InputBoxFrm).Cancel_Button.PerformClick())
                 Assert.Equal("defecto", New InputBoxFrm("Titulo", "Texto", "defecto").ShowDialog())
                 WhenOpen("InputBoxFrm", Sub(f) CType(f, InputBoxFrm).OK_Button.PerformClick())
                 Assert.Equal("defecto", New InputBoxFrm("Titulo", "Texto", "defecto").ShowDialog())
             End Sub)
    End Sub

    <Fact>
    Public Sub ArrowKeysMoveBetweenFieldsUnlessAnOpenComboBoxTakesThem()
        OnUi(Sub()
                 Dim form As New Form()
                 Dim first As New TextBox(), combo As New ComboBox(), last As New TextBox()
                 form.Controls.AddRange({first, combo, last})
                 ' The form is shown first, because a control on a form that is not visible cannot
                 ' take focus.
                 form.Show()
                 Dim open As Boolean = False
                 first.Focus()
                 Dim down As New KeyEventArgs(Keys.Down)
                 ' Down moves from the first field to the combo, returns True and marks the key as
                 ' handled.
                 Assert.True(_Jobs.serviceApplication.SelectNextControlFocusable(form, form.Controls, open, down))
                 Assert.True(combo.Focused)
                 Assert.True(down.Handled)
                 ' Enter on the combo sets open through the argument, the same way IndexFrm passes
                 ' its openControl field.
                 _Jobs.serviceApplication.SelectNextControlFocusable(form, form.Controls, open, New KeyEventArgs(Keys.Enter))
                 Assert.True(open)
                 down = New KeyEventArgs(Keys.Down)
                 ' With the combo marked open, Down leaves focus on it and leaves Handled False,
                 ' so the key goes to the open list instead of moving on.
                 _Jobs.serviceApplication.SelectNextControlFocusable(form, form.Controls, open, down)
                 Assert.True(combo.Focused)
                 Assert.False(down.Handled)
                 form.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ImageButtonShrinksItsImageUntilImageAndTextFit()
        Dim image As New Bitmap(48, 48)
        Dim button As New ImageButton(New Size(77, 60), New Point(0, 0), "Registro", True, New Font(FontFamily.GenericSansSerif, 8), image, image)
        ' 0.9375 is 45/48, so for this size, font and text the 48-pixel image is drawn 45 pixels
        ' wide.
        Assert.Equal(0.9375, button.zoom)
    End Sub

    Private Shared Function Paint(ByVal button As ImageButton) As Bitmap
        ' The button is painted into an off-screen bitmap of its current size so the pixels can be
        ' read back. The Graphics is disposed before the bitmap is returned.
        Dim shot As New Bitmap(button.Width, button.Height)
        Using g As Graphics = Graphics.FromImage(shot)
            Raise(button, "OnPaint", New PaintEventArgs(g, button.ClientRectangle))
        End Using
        Return shot
    End Function

    <Fact>
    Public Sub ImageButtonPaintsAllOfItsNewSizeAndRepaintsAndTellsSubscribersOnPressAndRelease()
        OnUi(Sub()
                 Dim form As New Form()
                 form.BackColor = Color.Blue
                 Dim image As New Bitmap(48, 48)
                 Dim button As New ImageButton(New Size(30, 30), New Point(0, 0), "", False, New Font(FontFamily.GenericSansSerif, 8), image, image)
                 form.Controls.Add(button)
                 Paint(button)
                 button.Size = New Size(60, 60)
                 ' A new Bitmap starts transparent, so blue at (50,50), outside the first 30 by
                 ' 30, can only come from a paint that covered the new size with the form's
                 ' BackColor. The text is empty and the image blank, so neither can supply it.
                 Assert.Equal(Color.Blue.ToArgb(), Paint(button).GetPixel(50, 50).ToArgb())

                 Dim paints As Integer = 0, downs As Integer = 0, ups As Integer = 0
                 AddHandler button.Paint, Sub() paints += 1
                 AddHandler button.MouseDown, Sub() downs += 1
                 AddHandler button.MouseUp, Sub() ups += 1
                 form.Show()
                 Dim press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                 Raise(button, "OnMouseDown", press)
                 ' The condition is never true, so this call runs to its full 500 limit, letting
                 ' what the press queued run before paints is reset. The count after the release
                 ' then holds only the repaint it causes.
                 PumpUntil(Function() False, 500)
                 paints = 0
                 Raise(button, "OnMouseUp", press)
                 PumpUntil(Function() paints > 0, 2000)
                 Assert.True(paints > 0)
                 ' Each raise must reach subscribers exactly once: one press, one release.
                 Assert.Equal(1, downs)
                 Assert.Equal(1, ups)
                 form.Close()
             End Sub)
    End Sub
End Class
