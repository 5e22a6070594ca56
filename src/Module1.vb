''' <summary>
''' State shared by the main window, its dialogs and the serial port handler.
''' </summary>
Module Module1
    ''' <summary>
    ''' Reply bytes of the last exchange. After the identify request, the connect dialog reads bytes
    ''' 0–7 as the converter type, 8–15 as the firmware version and 16–23 as the serial number, each
    ''' as trimmed ASCII.
    ''' </summary>
    Public Recbuf() As Byte
    Public SendBuf() As Byte
    Public RecCount As Integer
    Public Ontvangst As Boolean
    Public TimDelayTimeOut As Boolean
    Public ApplicationIsClosing As Boolean
    Public BlockClose As Boolean
    ''' <summary>
    ''' The connect dialog sets this True only when the converter answers with a version other than
    ''' "boot".
    ''' </summary>
    Public Connected As Boolean
    ''' <summary>
    ''' Holds the reported type only when it starts with "TS"; otherwise it is empty.
    ''' </summary>
    Public ConverterType As String = ""
    Public FlashPerformed As Boolean
    ''' <summary>
    ''' Raised only around the identify request while probing ports, and lowered right after it.
    ''' </summary>
    Public SkipTimeoutMessage As Boolean
    Public OpenSelect As Integer
    ''' <summary>
    ''' Port number of the last probe; it is saved to the settings under ComPoortKey once a
    ''' converter answers.
    ''' </summary>
    Public ComPoort As Integer
    Public BaudRateValue As Integer
    Public BaudRateValueDefault As Integer
    Public TaalIndex As Integer
    Public PathSettingsFiles As String
    Public PathSettingsFiles_Last As String
    Public PathSoftwareFiles As String
    Public PathSoftwareFiles_Last As String

    ''' <summary>
    ''' The running main window: the ConfigForm that My.Application shows.
    ''' </summary>
    Public ReadOnly Property main As ConfigForm
        Get
            Return My.Forms.ConfigForm
        End Get
    End Property

    Public Function PathfromPath(FullName As String) As String
        ' Directory part only, e.g. "C:\a\b.txt" gives "C:\a".
        Return IO.Path.GetDirectoryName(FullName)
    End Function

    Public Function NamefromPath(FullName As String, WithExtension As Boolean) As String
        ' "C:\a\b.txt" gives "b.txt" here and "b" on the next line.
        If WithExtension Then Return IO.Path.GetFileName(FullName)
        Return IO.Path.GetFileNameWithoutExtension(FullName)
    End Function
End Module
