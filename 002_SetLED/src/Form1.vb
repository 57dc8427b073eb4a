Public Class Form1

    ' Declare all methods in the edu05d.dll
    Private Declare Function OpenDevice Lib "edu05d.dll" () As Int32
    Private Declare Sub CloseDevice Lib "edu05d.dll" ()
    Private Declare Sub InOutMode Lib "edu05d.dll" (ByVal IOMode As Int32)
    Private Declare Sub OutputAllDigital Lib "edu05d.dll" (ByVal Data As Int32)
    Private Declare Sub ClearAllDigital Lib "edu05d.dll" ()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Open the device, set it up
        Dim retval As Int32
        retval = OpenDevice()
        ' Only a positive return counts as connected. Zero or below skips setting the data
        ' direction.
        If (retval > 0) Then
            ' Successfully connected. Now print a message
            Label1.Text = "EDU05 connected."
            ' Set data direction
            InOutMode(0)
        Else
            Label1.Text = "EDU05 not found."
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Close the device
        CloseDevice()
        ' This runs whether or not Open succeeded.
        Label1.Text = "EDU05 disconnected."
    End Sub

    ' Set LD1:
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Bit 0 (value 1) drives LD1, and bit 1 (value 2) drives LD2.
        OutputAllDigital(1)
    End Sub

    ' Set LD2:
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        OutputAllDigital(2)
    End Sub

    ' Set LD3, LD4, LD5:
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' 28 is binary 11100, setting bits 2 to 4, which drive LD3, LD4 and LD5 when bit 0 drives
        ' LD1.
        OutputAllDigital(28)
    End Sub


    ' Clear all LEDs
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ClearAllDigital()
    End Sub

End Class
