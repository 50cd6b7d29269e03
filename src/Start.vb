''' <summary>
''' Holds the five stored settings and starts the program: Sub Main reads settings.eolo (the file
''' Main_Closing writes) and runs the default instance of Main, which Settings and Update reach.
''' </summary>
Module Start
    Public AUTO_DETECT As Integer, SERIAL_PORT As String, LANGUAGE As Integer, FAN_MODE As Integer, AUTO_UPDATE As Integer

    Public Sub Main()
        Read_settings(Application.StartupPath + "\settings.eolo")
        Application.EnableVisualStyles()
        Application.Run(My.Forms.Main)
    End Sub

    ''' <summary>
    ''' The defaults the designers show: auto-detect on (0), no port, Italian (1), fan mode 0 and no
    ''' auto update.
    ''' </summary>
    Public Sub Default_settings()
        AUTO_DETECT = 0
        SERIAL_PORT = ""
        LANGUAGE = 1
        FAN_MODE = 0
        AUTO_UPDATE = 0
    End Sub

    ''' <summary>
    ''' Reads the five lines in the order SaveSettings writes them: auto, com, lang, mode, agg_auto.
    ''' Starts from the defaults, so a missing file or an unreadable line keeps them from there on.
    ''' </summary>
    Public Sub Read_settings(path As String)
        Default_settings()
        Try
            Using sr As New IO.StreamReader(path)
                AUTO_DETECT = sr.ReadLine
                SERIAL_PORT = sr.ReadLine
                LANGUAGE = sr.ReadLine
                FAN_MODE = sr.ReadLine
                AUTO_UPDATE = sr.ReadLine
            End Using
        Catch
        Finally
        End Try
    End Sub
End Module
