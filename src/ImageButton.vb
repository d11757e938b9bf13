' Draws a push button that shows an image and a caption: everything is painted into an offscreen
' bitmap, which is then copied to the screen in a single DrawImage. The seven-argument constructor
' picks zoom so the enabled image and the font fit the button. OnPaint then reads zoom, the image
' and text alignment, the Enabled state (which image, which text color) and the _BPushed flag,
' which shifts the image and text by one pixel. Mouse and Enter key handlers set and clear
' _BPushed. Mouse events and the Enabled setter call Invalidate, while the image, caption,
' alignment and border setters only store values that the next paint reads.
Imports System.Drawing.Imaging

Public Class ImageButton
    Inherits Control

    ''' <summary>
    ''' The positions of the image (ImageAlign) and of the text. ImageAlign takes an Int16, so this
    ''' enum is not enforced; a value outside 0 to 8 leaves the position at 0,0.
    ''' </summary>
    Public Enum Align
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' <summary>
    ''' Scale applied to both image dimensions when drawing; it stays 1 unless the seven-argument
    ''' constructor shrinks it, and setting a new image later does not recompute it.
    ''' </summary>
    Public zoom As Double = 1


    '***************************************
    Private _ImageEnable As Image
    Private _ImageDisable As Image
    ''' <summary>
    ''' True between mouse down and mouse up, or between Enter key down and key up; while it is set,
    ''' OnPaint offsets the fill, image and caption by one pixel.
    ''' </summary>
    Private _BPushed As Boolean = False

    Private _M_bmpOffscreen As Bitmap
    Private _Caption As String
    ''' <summary>
    ''' Defaults: image TopCenter, text BottomCenter.
    ''' </summary>
    Private _ImageAlign As Int16 = Align.TopCenter
    Private _TextAlign As Int16 = Align.BottomCenter
    ''' <summary>
    ''' Caption font, public and replaceable; OnPaint measures the caption with it, and the
    ''' constructor adds its Size to the height budget.
    ''' </summary>
    Public f As Font = New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold)
    Private _Border As Boolean = False

    ''' <summary>
    ''' Leaves zoom at 1 and both images Nothing, so only the frame and a non-empty caption are
    ''' drawn until images are set.
    ''' </summary>
    Sub New()
        Me.Size = New Drawing.Size(24, 24)
    End Sub

    Sub New(ByVal _size As Drawing.Size, ByVal _location As Drawing.Point, ByVal _text As String, ByVal _border As Boolean, ByVal _font As Font, ByVal _imgEnabled As Image, ByVal _imgDisabled As Image)
        Me.Size = _size
        Me.Location = _location
        Me.Caption = _text
        Me._Border = _border
        Me.f = _font
        Me.ImageEnable = _imgEnabled
        Me.imageDisable = _imgDisabled
        ' Shrinks zoom by 1/16 until 10% of the height plus the font size plus the scaled image
        ' height fits the height, and the scaled image height also fits the width. Example: Height
        ' 60, Width 60, font 8 and an image 48 high give 6+8+48=62 > 60, so zoom becomes 0.9375;
        ' 6+8+45=59 then fits, 45 is at most 60, and the loop stops. Only the enabled image is
        ' measured, and a Nothing image raises NullReferenceException here.
        Do While (Me.Height * 0.1) + Me.f.Size + Me.ImageEnable.Height * Me.zoom > Me.Height Or Me.ImageEnable.Height * Me.zoom > Me.Width
            Me.zoom -= 0.0625
        Loop
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try

            ' Created at the first paint from the client size at that time, then reused until the
            ' client size changes.
            If _M_bmpOffscreen Is Nothing OrElse _M_bmpOffscreen.Size <> Me.ClientSize Then
                If _M_bmpOffscreen IsNot Nothing Then _M_bmpOffscreen.Dispose()
                _M_bmpOffscreen = New Bitmap(Me.ClientSize.Width, Me.ClientSize.Height)
            End If

            Dim g = Graphics.FromImage(_M_bmpOffscreen)

            Try
                g.Clear(Me.BackColor)

                ' rectangulo con margen para el borde
                Dim rect As Rectangle = Me.ClientRectangle
                ' Shrunk by 2 so the frame drawn by DrawRectangle, which covers Width+1 pixels,
                ' stays inside the client area even after the one-pixel pushed shift: for a
                ' 60-pixel client it spans 0 to 58, or 1 to 59 when pushed.
                rect.Width -= 2
                rect.Height -= 2

                '1. Aplicar color de fondo al ImageButton
                Dim brushBack As Brush = New SolidBrush(Me.Parent.BackColor)
                If _BPushed = True Then
                    rect.Location = New Point(rect.Location.X + 1, rect.Location.Y + 1)
                End If
                g.FillRectangle(brushBack, rect)
                brushBack.Dispose()

                Dim imageToPaint As Image

                'Definimos la imagen que vamos a pintar basandonos en si, el button, se encuentra habilitado o no
                If Me.Enabled = True Then
                    imageToPaint = ImageEnable
                Else
                    imageToPaint = ImageDisable
                End If

                '#4. Validamos que exista imagen para el boton
                If imageToPaint IsNot Nothing Then

                    'definimos en margen libre a darle a la imagen

                    Dim x As Integer
                    Dim y As Integer

                    ' Image margins are 5% of the image's unscaled size, converted to Integer with
                    ' VB rounding: a 48-pixel image gives 2.4, which becomes 2.
                    Dim msgX As Integer = imageToPaint.Width * 0.05
                    Dim msgY As Integer = imageToPaint.Height * 0.05

                    ' definimos la ubicacion de la imagen dentro del button de acuerdo a
                    ' la propiedad AlignImage del objeto
                    Select Case Me._ImageAlign
                        Case Align.TopLeft
                            x = 0 + msgX
                            y = 0 + msgY
                        Case Align.TopCenter
                            ' Centering also rounds to Integer: with Width 60 and a 45-pixel
                            ' scaled image, (60-45)/2 = 7.5 becomes 8, because halves round to the
                            ' even number.
                            x = (Me.Width - imageToPaint.Width * Me.zoom) / 2
                            y = 0 + msgY
                        Case Align.TopRight
                            x = Me.Width - (imageToPaint.Width * Me.zoom) - msgX
                            y = 0 + msgY
                        Case Align.MiddleLeft
                            x = 0 + msgX
                            y = (Me.Height - imageToPaint.Height * Me.zoom) / 2
                        Case Align.MiddleCenter
                            x = (Me.Width - imageToPaint.Width * Me.zoom) / 2
                            y = (Me.Height - imageToPaint.Height * Me.zoom) / 2
                        Case Align.MiddleRight
                            x = Me.Width - (imageToPaint.Width * Me.zoom) - msgX
                            y = (Me.Height - imageToPaint.Height * Me.zoom) / 2
                        Case Align.BottomLeft
                            x = 0 + msgX
                            y = Me.Height - imageToPaint.Height * Me.zoom - msgY
                        Case Align.BottomCenter
                            x = (Me.Width - imageToPaint.Width * zoom) / 2
                            y = Me.Height - imageToPaint.Height * Me.zoom - msgY
                        Case Align.BottomRight
                            x = Me.Width - (imageToPaint.Width * Me.zoom) - msgX
                            y = Me.Height - imageToPaint.Height * Me.zoom - msgY
                    End Select

                    ' calculamos el rectangulo de destino de la imagen
                    Dim imageDestRect As Rectangle

                    If _BPushed = False Then
                        imageDestRect = New Rectangle(x, y, imageToPaint.Width * Me.zoom, imageToPaint.Height * Me.zoom)
                    Else
                        imageDestRect = New Rectangle(x + 1, y + 1, imageToPaint.Width * Me.zoom, imageToPaint.Height * Me.zoom)
                    End If

                    '9. Pintamos la imagen
                    Dim imgAttributes = New ImageAttributes

                    Try
                        ' Uses the color of the image's top-left pixel as both ends of the key
                        ' range, so every pixel of exactly that color is left transparent and the
                        ' parent-colored fill shows through.
                        imgAttributes.SetColorKey(Me.BackgroundImageColor(imageToPaint), Me.BackgroundImageColor(imageToPaint))
                        ' Draws the whole source image, measured in pixels, scaled into
                        ' imageDestRect, whose width and height are the image size times zoom.
                        g.DrawImage(imageToPaint, imageDestRect, 0, 0, imageToPaint.Width, imageToPaint.Height, GraphicsUnit.Pixel, imgAttributes)
                    Finally
                        If imgAttributes IsNot Nothing Then
                            imgAttributes.Dispose()
                        End If
                    End Try
                End If

                ' ---------Text--------- '
                'Determinamos si existe mensaje
                If _Caption <> String.Empty Then

                    ' Obtenemos el largo y alto del mensaje y de la ventana
                    Dim msgWidth As Integer = g.MeasureString(Me.Caption, Me.f).Width
                    Dim msgHeight As Integer = g.MeasureString(Me.Caption, Me.f).Height

                    ' Text margins come from the control's size, not the image's: a button 60
                    ' pixels wide gives 3.
                    Dim msgX As Integer = Me.Width * 0.05
                    Dim msgY As Integer = Me.Height * 0.05

                    ' calculamos las posiciones del mensaje, esto nos aproximara a una ventana
                    Dim x As Integer
                    Dim y As Integer

                    Select Case _TextAlign
                        Case Align.TopLeft
                            x = 0 + msgX
                            y = 0 + msgY
                        Case Align.TopCenter
                            x = (Me.Width - msgWidth) / 2
                            y = 0 + msgY
                        Case Align.TopRight
                            x = Me.Width - msgWidth - msgX
                            y = 0 + msgY
                        Case Align.MiddleLeft
                            x = 0 + msgX
                            y = (Me.Height - msgHeight) / 2
                        Case Align.MiddleCenter
                            x = (Me.Width - msgWidth) / 2
                            y = (Me.Height - msgHeight) / 2
                        Case Align.MiddleRight
                            x = Me.Width - msgWidth - msgX
                            y = (Me.Height - msgHeight) / 2
                        Case Align.BottomLeft
                            x = 0 + msgX
                            y = Me.Height - msgHeight - msgY
                        Case Align.BottomCenter
                            x = (Me.Width - msgWidth) / 2
                            y = Me.Height - msgHeight - msgY
                        Case Align.BottomRight
                            x = Me.Width - msgWidth - msgX
                            y = Me.Height - msgHeight - msgY
                    End Select

                    Dim brushColor As SolidBrush
                    ' The text color depends only on Enabled: black or gray, whatever ForeColor is
                    ' set to.
                    If Me.Enabled = True Then
                        brushColor = New SolidBrush(Color.Black)
                    Else
                        brushColor = New SolidBrush(Color.Gray)
                    End If

                    ' dibujamos el texto.
                    If _BPushed = False Then
                        g.DrawString(Me._Caption, Me.f, brushColor, x, y)
                    Else
                        g.DrawString(Me._Caption, Me.f, brushColor, (x + 1), (y + 1))
                    End If
                    brushColor.Dispose()

                End If

                ' While pushed, the button takes focus during the paint, so the Focused test below
                ' and the Enter key-up handler can see it focused.
                If _BPushed = True Then Me.Focus()

                ' The frame is black only when Border is set and the control has focus; otherwise
                ' it is drawn white, so some frame is painted either way.
                If (Border = True And Focused = True) Then
                    g.DrawRectangle(Pens.Black, rect)
                Else
                    g.DrawRectangle(Pens.White, rect)
                End If

                ' Copies the finished bitmap in one call, so the screen only ever receives the
                ' completed frame.
                e.Graphics.DrawImage(_M_bmpOffscreen, 0, 0)
                MyBase.OnPaint(e)

            Finally
                If g IsNot Nothing Then
                    g.Dispose()
                End If

            End Try
        Catch err As Exception
            ' Any failure while painting is logged, and the screen is not updated for this paint.
            Debug.WriteLine("Error OnPaint(): " & err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Left empty because OnPaint covers the whole client area from the offscreen bitmap; base
    ''' background painting would be drawn and then overwritten.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' Do Nothing 
    End Sub

    ''' <summary>
    ''' Sets the pushed flag and requests a repaint, so the content appears pressed by one pixel.
    ''' </summary>
    Protected Overloads Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        _BPushed = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' Invalidate makes the raised look come back at once.
    ''' </summary>
    Protected Overloads Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        _BPushed = False
        Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Public Overloads Sub Me_OnKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only sets the flag; the pressed look shows at the next paint.
            _BPushed = True
        End If
    End Sub

    Public Overloads Sub Me_OnKeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing Enter clears the flag only while the control has focus.
        If e.KeyCode = Keys.Enter And Me.Focused = True Then
            _BPushed = False
        End If
    End Sub

#Region "Propiedades Ocultas/Nuevas"

    ''' <summary>
    ''' Shadows Control.Enabled so the button repaints at once, switching between ImageEnable and
    ''' imageDisable and between black and gray text; a caller that holds the button through a
    ''' Control reference sets the base property and skips this setter.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
            Invalidate()
        End Set
    End Property

#End Region

#Region "Funciones Privadas"


    ''' <summary>
    ''' Copies the image into a new Bitmap on every call to read pixel 0,0, and releases it.
    ''' </summary>
    Private Function BackgroundImageColor(ByVal _image As Image) As System.Drawing.Color
        Using bitImage As New Bitmap(_image)
            Return bitImage.GetPixel(0, 0)
        End Using
    End Function

#End Region


#Region "Propiedades Nuevas"

    ''' <summary>
    ''' Setting the image neither repaints nor recomputes zoom; the new image is drawn at the next
    ''' paint with the current zoom.
    ''' </summary>
    Public Property ImageEnable() As Image
        Get
            Return _ImageEnable
        End Get
        Set(ByVal value As Image)
            _ImageEnable = value
        End Set
    End Property

    Public Property imageDisable() As Image
        Get
            Return _ImageDisable
        End Get
        Set(ByVal value As Image)
            _ImageDisable = value
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return _Caption
        End Get
        Set(ByVal value As String)
            _Caption = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; OnPaint matches it against the Align values.
    ''' </summary>
    Public Property ImageAlign() As Int16
        Get
            Return _ImageAlign
        End Get
        Set(ByVal value As Int16)
            _ImageAlign = value
        End Set
    End Property

    ''' <summary>
    ''' Visible only while the control is focused; see the frame color choice in OnPaint.
    ''' </summary>
    Public Property Border() As Boolean
        Get
            Return _Border
        End Get
        Set(ByVal value As Boolean)
            _Border = value
        End Set
    End Property

#End Region

End Class
