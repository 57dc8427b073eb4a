''' <summary>
''' Opens an EDU05 board through edu05d.dll and, once it is connected, polls its digital inputs on
''' every timer tick, showing the low eight bits as eight switch states. The other button stops the
''' timer and closes the device. This handler enables the timer only after OpenDevice returns a
''' value above zero.
''' </summary>
Public Class Form1
#Region "API Create"
    Private Declare Function OpenDevice Lib "edu05d.dll" () As Integer
    Private Declare Sub CloseDevice Lib "edu05d.dll" ()

    Private Declare Function ReadAllDigital Lib "edu05d.dll" () As Integer
    Private Declare Sub InOutMode Lib "edu05d.dll" (ByVal IOMode As Integer)
#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        Dim lResult As Integer
        lResult = OpenDevice()
        ' Only a result above zero counts as connected; zero or a negative value leaves the timer
        ' off.
        If lResult > 0 Then
            Label1.Text = "EDU05 connected."
            ' The mode is set before the timer starts, so the first ReadAllDigital call already
            ' runs in it.
            InOutMode(1)
            Timer1.Enabled = True
        Else
            Label1.Text = "EDU05 not found."
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The timer is stopped before CloseDevice, so no later tick reads from a closed device.
        Timer1.Enabled = False
        CloseDevice()
        Label1.Text = "EDU05 disconnected."
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim dVal As Integer
        ' Bit 0 maps to SW1 through bit 7 to SW8. For example, 5 (binary 101) shows SW1 and SW3
        ' pressed and the rest released. Higher bits are ignored.
        dVal = ReadAllDigital()

        'SW1
        If (dVal And 1) > 0 Then
            Label3.Text = "SW1 = Pressed"
        Else
            Label3.Text = "SW1 = Released"
        End If


        'SW2
        If (dVal And 2) > 0 Then
            Label4.Text = "SW2 = Pressed"
        Else
            Label4.Text = "SW2 = Released"
        End If


        'SW3
        If (dVal And 4) > 0 Then
            Label5.Text = "SW3 = Pressed"
        Else
            Label5.Text = "SW3 = Released"
        End If

        'SW4
        If (dVal And 8) > 0 Then
            Label6.Text = "SW4 = Pressed"
        Else
            Label6.Text = "SW4 = Released"
        End If

        'SW5
        If (dVal And 16) > 0 Then
            Label7.Text = "SW5 = Pressed"
        Else
            Label7.Text = "SW5 = Released"
        End If

        'SW6
        If (dVal And 32) > 0 Then
            Label8.Text = "SW6 = Pressed"
        Else
            Label8.Text = "SW6 = Released"
        End If
        'SW7
        If (dVal And 64) > 0 Then
            Label9.Text = "SW7 = Pressed"
        Else
            Label9.Text = "SW7 = Released"
        End If

        'SW8
        If (dVal And 128) > 0 Then
            Label10.Text = "SW8 = Pressed"
        Else
            Label10.Text = "SW8 = Released"
        End If
    End Sub

End Class
