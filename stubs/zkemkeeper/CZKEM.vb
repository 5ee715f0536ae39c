' Stands in for the ZKTeco attendance clock SDK (zkemkeeper.CZKEM, the COM interop of the device's
' driver): a device that cannot be had here, so a plain stand-in that finds no clock. Only the
' members 006 FrmAttendanceNotes calls. Connect_Net never connects; the other calls report that no
' device is connected and GetLastError returns that error code.
Namespace zkemkeeper

    Public Class CZKEM

        ''' <summary>The SDK's code for "not connected / SDK not initialised".</summary>
        Private Const ErrNotConnected As Integer = -1

        Private LastError As Integer = 0

        ''' <summary>
        ''' Connects to the clock at IPAdd:Port. No clock is found here: records the error and
        ''' returns False.
        ''' </summary>
        Public Function Connect_Net(ByVal IPAdd As String, ByVal Port As Integer) As Boolean
            LastError = ErrNotConnected
            Return False
        End Function

        ''' <summary>Registers for the device's real-time events; fails with no device.</summary>
        Public Function RegEvent(ByVal dwMachineNumber As Integer, ByVal EventMask As Integer) As Boolean
            LastError = ErrNotConnected
            Return False
        End Function

        ''' <summary>Enables or disables the device's keypad; fails with no device.</summary>
        Public Function EnableDevice(ByVal dwMachineNumber As Integer, ByVal bFlag As Boolean) As Boolean
            LastError = ErrNotConnected
            Return False
        End Function

        ''' <summary>Reads the attendance log into memory; fails with no device.</summary>
        Public Function ReadGeneralLogData(ByVal dwMachineNumber As Integer) As Boolean
            LastError = ErrNotConnected
            Return False
        End Function

        ''' <summary>Returns the next attendance record read; with no device there is none.</summary>
        Public Function SSR_GetGeneralLogData(ByVal dwMachineNumber As Integer, ByRef dwEnrollNumber As String,
                                              ByRef dwVerifyMode As Integer, ByRef dwInOutMode As Integer,
                                              ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer,
                                              ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer,
                                              ByRef dwWorkCode As Integer) As Boolean
            LastError = ErrNotConnected
            Return False
        End Function

        ''' <summary>Gives the error code of the last call.</summary>
        Public Function GetLastError(ByRef dwErrorCode As Integer) As Boolean
            dwErrorCode = LastError
            Return True
        End Function
    End Class
End Namespace
