' Reads power and device status on Windows CE through coredll: two native calls fill the managed
' status classes, and the battery properties clamp the reported percentage to 0 to 100 and give 0
' on failure or on any exception. NumLookTriger turns the NumlockKeyState property into a label
' that shows "1" or "A" in colors taken from _Definitions. The version, date and part-number
' properties return shared backing fields and fall back to the shared text nd only when reading
' raises an exception; SerialNumber also stores nd in place of Nothing.
Imports System.Runtime.InteropServices

Public Class Device

    Public Shared widthDisplay As Int16
    ''' <summary>
    ''' The native call writes into this object by field position, so the field order and the Byte
    ''' and Integer sizes must stay as they are; the Reserved fields keep the later fields at their
    ''' offsets.
    ''' </summary>
    Public Class SYSTEM_POWER_STATUS_EX
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Integer
        Public BatteryFullLifeTime As Integer
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Integer
        Public BackupBatteryFullLifeTime As Integer
    End Class

    ''' <summary>
    ''' BatteryLife passes fUpdate as False and treats a result of 1 as success.
    ''' </summary>
    Private Declare Function GetSystemPowerStatusEx Lib "coredll" (ByVal lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX, ByVal fUpdate As Boolean) As UInt32
    ''' <summary>
    ''' Repeats the first layout and adds voltage, current, temperature and chemistry fields;
    ''' BackupBatteryLife sends its Marshal.SizeOf as dwLen, so adding or reordering fields changes
    ''' both the size sent and the success test.
    ''' </summary>
    Public Class SYSTEM_POWER_STATUS_EX2
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Integer
        Public BatteryFullLifeTime As Integer
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Integer
        Public BackupBatteryFullLifeTime As Integer
        Public BatteryVoltage As Integer
        Public BatteryCurrent As Integer
        Public BatteryAverageCurrent As Integer
        Public BatteryAverageInterval As Integer
        Public BatterymAHourConsumed As Integer
        Public BatteryTemperature As Integer
        Public BackupBatteryVoltage As Integer
        Public BatteryChemistry As Byte
    End Class

    Private Declare Function GetSystemPowerStatusEx2 Lib "coredll" (ByVal lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX2, ByVal dwLen As UInt32, ByVal fUpdate As Boolean) As UInt32

    ''' <summary>
    ''' Sets the label from NumlockKeyState: True gives "1" in _Definitions.NumColor, False gives
    ''' "A" in _Definitions.AlphaColor. The label is taken ByRef, but only its properties change.
    ''' </summary>
    Public Shared Sub NumLookTriger(ByRef lbl As Label)
        If NumlockKeyState = True Then
            lbl.ForeColor = _Definitions.NumColor
            lbl.Text = "1"
        Else
            lbl.ForeColor = _Definitions.AlphaColor
            lbl.Text = "A"
        End If
    End Sub

#Region "Properties"
    Public Shared ReadOnly Property BatteryLife() As Integer
        Get
            Try
                Dim SystemPowStatus As New SYSTEM_POWER_STATUS_EX
                ' Convert.ToInt32 raises OverflowException for a result above Int32.MaxValue,
                ' which the Catch turns into 0; any result other than 1 skips the If, and the
                ' property ends with its default, 0.
                If Convert.ToInt32(GetSystemPowerStatusEx(SystemPowStatus, False)) = 1 Then
                    ' BatteryLifePercent is a Byte (0 to 255), so the clamp below maps 255, for
                    ' example, to 100, while 0 to 100 pass through unchanged.
                    Dim uResult As Integer = SystemPowStatus.BatteryLifePercent
                    If uResult < 0 Then
                        Return 0
                    ElseIf uResult > 100 Then
                        Return 100
                    Else
                        Return uResult
                    End If
                End If
            Catch err As Exception
                Debug.WriteLine("BatteryLife" & err.Message)
                Return 0
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property BackupBatteryLife() As Integer
        Get
            Try
                Dim SystemPowStatus2 As New SYSTEM_POWER_STATUS_EX2
                ' Success here means the call returned exactly the byte count passed in as dwLen;
                ' any other count skips the If and leaves the default 0.
                If Convert.ToInt32(GetSystemPowerStatusEx2(SystemPowStatus2, Convert.ToUInt32(Marshal.SizeOf(SystemPowStatus2)), False)) = Marshal.SizeOf(SystemPowStatus2) Then
                    ' Same clamp as BatteryLife: a Byte of 150 is returned as 100.
                    Dim uResult As Integer = SystemPowStatus2.BackupBatteryLifePercent
                    If uResult < 0 Then
                        Return 0
                    ElseIf uResult > 100 Then
                        Return 100
                    Else
                        Return uResult
                    End If
                End If
            Catch err As Exception
                Debug.WriteLine("BackupBatteryLife" & err.Message)
                Return 0
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property ACLineStatus() As Boolean
        Get
            Try
            Catch err As Exception
                Return False
            End Try
        End Get
    End Property

    Public Shared Property NumlockKeyState() As Boolean
        Get
            Try
            Catch
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
            Catch
            End Try
        End Set
    End Property

    Public Shared Property CapslockKeyState() As Boolean
        Get
            Try
            Catch
                Return False
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
            Catch
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Nothing for a Date gives its default value rather than a null reference, so fecha starts at
    ''' Date.MinValue.
    ''' </summary>
    Public Shared fecha As Date = Nothing
    Public Shared fechaStatus As Boolean = False
    ''' <summary>
    ''' Fallback text that the getters below return when reading a backing field raises an
    ''' exception.
    ''' </summary>
    Public Shared nd As String = "No disponible"
    Private Shared _CPLDVersion As String
    Public Shared ReadOnly Property CPLDVersion() As String
        Get
            Try
                Return _CPLDVersion
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property


    Private Shared _KernelDate As String
    Public Shared ReadOnly Property KernelDate() As String
        Get
            Try
                Return _KernelDate
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _KernelVersion As String
    Public Shared ReadOnly Property KernelVersion() As String
        Get
            Try
                Return _KernelVersion
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _ManufacturingDate As String
    Public Shared ReadOnly Property ManufacturingDate() As String
        Get
            Try
                Return _ManufacturingDate
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _ModelNumber As String
    Public Shared ReadOnly Property ModelNumber() As String
        Get
            Try
                Return _ModelNumber
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _SerialNumber As String
    Public Shared ReadOnly Property SerialNumber() As String
        Get
            Try
                ' Unlike the other getters, this one replaces an unset Nothing with nd and keeps
                ' it, so later reads return nd without repeating the check.
                If _SerialNumber Is Nothing Then
                    _SerialNumber = nd
                End If
                Return _SerialNumber
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _PartNumber As String
    Public Shared ReadOnly Property PartNumber() As String
        Get
            Try
                Return _PartNumber
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

    Private Shared _SpecialPartNumber As String
    Public Shared ReadOnly Property SpecialPartNumber() As String
        Get
            Try
                Return _SpecialPartNumber
            Catch err As Exception
                Return nd
            End Try
        End Get
    End Property

#End Region

End Class
