' A form for choosing one of four fan modes, numbered 0 to 3, with the choice shown by swapping
' the images of four picture controls and making the matching caption semibold. On load, the mode
' comes from Start.FAN_MODE and is highlighted. After that, each option's click handler moves the
' highlight and updates mode, while the hover handlers lighten only the options that are not
' selected. The track bar snaps to steps of 10, bolds the label for the current step and switches
' the form to custom mode. Other code can call Select_mode to pick a mode the same way a click
' does.
Imports System.Runtime.InteropServices

Public Class Fan
    ''' <summary>
    ''' Currently selected option: 0 is optm, 1 is silent, 2 is maximum1 and 3 is custom. Every
    ''' hover and click guard compares against this value, so it must always match the control that
    ''' shows the blue image.
    ''' </summary>
    Public mode As Integer

    ''' <summary>
    ''' Win32 SendMessage imported from user32.dll with integer wParam and lParam. SetLastError lets
    ''' Marshal.GetLastWin32Error read the error code after a call.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As Integer, lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Only the selected option's label is set to semibold here. The other three keep their
    ''' designer font until a click handler resets them.
    ''' </summary>
    Private Sub Fan_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'Label7 = 100%
        'Label6 = 80%
        'Label5 = 60%
        'Label4 = 40%
        'Label3 = 20%
        'Label2 = 0%


        mode = Start.FAN_MODE

        ' A mode outside 0 to 3 matches no case, so every option keeps its designer image and no
        ' label is emphasized.
        Select Case mode
            Case 0
                silent.Image = My.Resources.white
                optm.Image = My.Resources.blue
                custom.Image = My.Resources.white
                maximum1.Image = My.Resources.white

                opt_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            Case 1
                silent.Image = My.Resources.blue
                optm.Image = My.Resources.white
                custom.Image = My.Resources.white
                maximum1.Image = My.Resources.white

                sil_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            Case 2
                silent.Image = My.Resources.white
                optm.Image = My.Resources.white
                custom.Image = My.Resources.white
                maximum1.Image = My.Resources.blue

                max_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            Case 3
                silent.Image = My.Resources.white
                optm.Image = My.Resources.white
                custom.Image = My.Resources.blue
                maximum1.Image = My.Resources.white

                cust_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
        End Select

        ' The slider always starts at 0 and Label2 is bolded to match. Setting Value in code does
        ' not raise Scroll, so this line does not switch the form to custom mode.
        TrackBar1.Value = 0
        Label2.Font = New Font(Label2.Font, FontStyle.Bold)

    End Sub


    ''' <summary>
    ''' The lighter hover image is shown only on an unselected option, so the selected option's blue
    ''' image never flickers.
    ''' </summary>
    Private Sub silent_MouseEnter(sender As Object, e As EventArgs) Handles silent.MouseEnter
        If mode <> 1 Then
            silent.Image = My.Resources.white2
        End If
    End Sub

    ''' <summary>
    ''' Restores the plain image after hover, using the same guard so a selected option stays blue.
    ''' </summary>
    Private Sub silent_MouseLeave(sender As Object, e As EventArgs) Handles silent.MouseLeave
        If mode <> 1 Then
            silent.Image = My.Resources.white
        End If
    End Sub

    ''' <summary>
    ''' The guard makes a repeat click on the selected option do nothing. All four images and fonts
    ''' are set because any one of them could have been selected before, which leaves exactly one
    ''' option blue and semibold.
    ''' </summary>
    Private Sub silent_Click(sender As Object, e As EventArgs) Handles silent.Click
        If mode <> 1 Then
            silent.Image = My.Resources.blue
            optm.Image = My.Resources.white
            custom.Image = My.Resources.white
            maximum1.Image = My.Resources.white
            mode = 1

            sil_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            opt_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            max_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            cust_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as silent_Click, for mode 0.
    ''' </summary>
    Private Sub optm_Click(sender As Object, e As EventArgs) Handles optm.Click
        If mode <> 0 Then
            silent.Image = My.Resources.white
            optm.Image = My.Resources.blue
            custom.Image = My.Resources.white
            maximum1.Image = My.Resources.white
            mode = 0

            opt_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            sil_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            max_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            cust_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
        End If
    End Sub

    Private Sub optm_MouseEnter(sender As Object, e As EventArgs) Handles optm.MouseEnter
        If mode <> 0 Then
            optm.Image = My.Resources.white2
        End If
    End Sub

    Private Sub optm_MouseLeave(sender As Object, e As EventArgs) Handles optm.MouseLeave
        If mode <> 0 Then
            optm.Image = My.Resources.white
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as silent_Click, for mode 2.
    ''' </summary>
    Private Sub maximum_Click(sender As Object, e As EventArgs) Handles maximum1.Click
        If mode <> 2 Then
            silent.Image = My.Resources.white
            optm.Image = My.Resources.white
            custom.Image = My.Resources.white
            maximum1.Image = My.Resources.blue
            mode = 2

            max_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            sil_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            opt_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            cust_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
        End If
    End Sub


    Private Sub maximum_MouseEnter(sender As Object, e As EventArgs) Handles maximum1.MouseEnter
        If mode <> 2 Then
            maximum1.Image = My.Resources.white2
        End If
    End Sub

    Private Sub maximum_MouseLeave(sender As Object, e As EventArgs) Handles maximum1.MouseLeave
        If mode <> 2 Then
            maximum1.Image = My.Resources.white
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as silent_Click, for mode 3. TrackBar1_Scroll also calls this, and during a
    ''' drag the guard makes every call after the first return at once.
    ''' </summary>
    Private Sub custom_Click(sender As Object, e As EventArgs) Handles custom.Click
        If mode <> 3 Then
            silent.Image = My.Resources.white
            optm.Image = My.Resources.white
            custom.Image = My.Resources.blue
            maximum1.Image = My.Resources.white
            mode = 3

            cust_lbl.Font = New System.Drawing.Font("Segoe UI Semibold", 10)
            sil_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            max_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
            opt_lbl.Font = New System.Drawing.Font("Segoe UI", 10)
        End If
    End Sub

    Private Sub custom_MouseEnter(sender As Object, e As EventArgs) Handles custom.MouseEnter
        If mode <> 3 Then
            custom.Image = My.Resources.white2
        End If
    End Sub

    Private Sub custom_MouseLeave(sender As Object, e As EventArgs) Handles custom.MouseLeave
        If mode <> 3 Then
            custom.Image = My.Resources.white
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs)


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub Chart2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Moving the slider by mouse or keyboard selects custom mode, snaps the value, then updates
    ''' the bold state of every step label.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        custom_Click(custom, New EventArgs())

        ' Dividing with "/" gives a Double, which is rounded to the nearest ten. For example, 37
        ' becomes 3.7, which rounds to 4 and gives 40. Math.Round defaults to rounding halves to
        ' even, so 25 becomes 2.5 and gives 20, while 35 becomes 3.5 and gives 40.
        TrackBar1.Value = CInt(Math.Round(TrackBar1.Value / 10) * 10)

        ' Each label is bold only when the value equals its own step and regular otherwise, so
        ' after a scroll at most one step label is bold.
        If TrackBar1.Value = 0 Then
            Label2.Font = New Font(Label2.Font, FontStyle.Bold)
        Else
            Label2.Font = New Font(Label2.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 20 Then
            Label3.Font = New Font(Label3.Font, FontStyle.Bold)
        Else
            Label3.Font = New Font(Label3.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 40 Then
            Label4.Font = New Font(Label4.Font, FontStyle.Bold)
        Else
            Label4.Font = New Font(Label4.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 60 Then
            Label5.Font = New Font(Label5.Font, FontStyle.Bold)
        Else
            Label5.Font = New Font(Label5.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 80 Then
            Label6.Font = New Font(Label6.Font, FontStyle.Bold)
        Else
            Label6.Font = New Font(Label6.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 100 Then
            Label7.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label7.Font = New Font(Label7.Font, FontStyle.Regular)
        End If


        ' Label16, Label15, Label14, Label13 and Label12 mark 10, 30, 50, 70 and 90. Their fonts
        ' are built from Label7's font, so they take Label7's family and size instead of their
        ' own.
        If TrackBar1.Value = 10 Then
            Label16.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label16.Font = New Font(Label7.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 30 Then
            Label15.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label15.Font = New Font(Label7.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 50 Then
            Label14.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label14.Font = New Font(Label7.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 70 Then
            Label13.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label13.Font = New Font(Label7.Font, FontStyle.Regular)
        End If

        If TrackBar1.Value = 90 Then
            Label12.Font = New Font(Label7.Font, FontStyle.Bold)
        Else
            Label12.Font = New Font(Label7.Font, FontStyle.Regular)
        End If

    End Sub


    ''' <summary>
    ''' Selects a mode as a click on its option does.
    ''' </summary>
    Friend Sub Select_mode(value As Integer)
        ' Routes the request through the matching click handler so the images, fonts and mode stay
        ' consistent. A value outside 0 to 3 is ignored, and passing the current mode changes
        ' nothing because of the click guards.
        Select Case value
            Case 0
                optm_Click(optm, New EventArgs())
            Case 1
                silent_Click(silent, New EventArgs())
            Case 2
                maximum_Click(maximum1, New EventArgs())
            Case 3
                custom_Click(custom, New EventArgs())
        End Select
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Shows the curve form on every click.
        curve.Show()
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        ' Gives the picture a sunken, pressed look while the mouse button is held down.
        PictureBox1.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        PictureBox1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        ' Also restores the flat border when the pointer leaves, so the border does not stay
        ' sunken if the button is released somewhere else.
        PictureBox1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub
End Class
