' Shared helpers that turn strings into rounded decimals or dates, falling back to a default when
' conversion fails, build DataGrid table styles with percentage-based column widths, and check
' dates and digit characters. AddCustomDataTableStyle builds one column per row of its array
' through TSColumn.
Imports System
Imports System.Text
Imports System.Security.Cryptography
Imports System.Windows.Forms
Public Class Util


#Region "Generics"
    ''' <summary>
    ''' Try to convert an String value to type Decimal
    ''' </summary>
    ''' <param name="o">string input</param>
    Public Shared Function CTypeDecimal(ByVal o As String) As Decimal
        Try
            ' Rounds to six places, so "1.23456789" gives 1.234568; a conversion failure returns
            ' 0, which looks the same as a real zero.
            Return Math.Round(CDec(o), 6)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function CTypeNDecimal(ByVal o As String) As Decimal?
        Try
            Return Math.Round(CDec(o), 6)
        Catch ex As Exception
            ' Returns Nothing instead, so callers can tell bad input from zero.
            Dim d As Decimal? = Nothing
            Return d
        End Try
    End Function

    Public Shared Function CTypeDate(ByVal o As String, ByVal format As String) As DateTime
        Try
            Return DateTime.ParseExact(o, format, System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            ' Nothing for a DateTime is DateTime.MinValue.
            Return Nothing
        End Try
    End Function

    Public Shared Function TSColumn(ByRef Dg As DataGrid, ByVal value As String, ByVal label As String, ByVal size As Integer) As DataGridTextBoxColumn
        Dim col1 As New DataGridTextBoxColumn
        col1.MappingName = value
        col1.HeaderText = label
        ' Size is a percentage, with integer division: a 400-wide grid and size 25 give 100.
        col1.Width = (Dg.Width * size) \ 100
        Return col1
    End Function

    Public Shared Sub AddCustomDataTableStyle(ByRef Dg As DataGrid, ByVal Columns(,) As String, ByVal MappingName As String)
        Dim ts1 As New DataGridTableStyle

        ts1.MappingName = MappingName & "[]"
        ' Each row holds mapping name, header and width percent; a non-integer width makes CInt
        ' throw uncaught.
        For i As Integer = 0 To Columns.GetUpperBound(0)
            ts1.GridColumnStyles.Add(TSColumn(Dg, Columns(i, 0).ToString(), Columns(i, 1).ToString, CInt(Columns(i, 2).ToString)))
        Next

        ' Clearing first leaves this style as the grid's only one.
        Dg.TableStyles.Clear()
        Dg.TableStyles.Add(ts1)

    End Sub

#End Region
  

#Region "Fechas"
    Public Shared Function ValidarFecha(ByVal Dia As Integer, ByVal Mes As Integer, ByVal Anio As Integer) As Boolean
        Try
            ' DaysInMonth throws for a month outside 1 to 12, which is caught as False; 29/2/2023
            ' fails against 28 days.
            If Dia >= 1 And Dia <= Date.DaysInMonth(Anio, Mes) Then Return True Else Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Validar Numeros"
    Public Shared Function ValidarNumero(ByVal Numero As Char) As Boolean
        Try
            Dim ASCII As Integer = Asc(Numero)
            ' Codes 48 to 57 are '0' to '9', so signs and separators return False.
            If (ASCII >= 48 And ASCII <= 57) Then
                Return True
            Else : Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
