''' <summary>
''' Shows a byte as a column of eight boxes: Load creates them, and setting SetLED recolors them, so
''' set it only after Load.
''' </summary>
Public Class LED_Bar
    Private imgboxLED(8) As PictureBox

    Private Sub LED_Bar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For nLed As Integer = 0 To 7
            Dim imgbox As New PictureBox
            ' Boxes are 8 pixels tall, so they stack downward without gaps.
            imgbox.Location = New Point(0, nLed * 8)
            imgbox.Image = Nothing
            imgbox.Visible = True
            imgbox.BackColor = Color.Gray
            imgbox.Size = New Size(20, 8)
            imgbox.Parent = Me.Parent
            imgbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            imgboxLED(nLed) = imgbox
            Me.Controls.Add(imgboxLED(nLed))
        Next
    End Sub

    Public Property SetLED() As Byte
        Set(ByVal value As Byte)
            ' Bit 0 drives the top box, so &H05 lights boxes 0 and 2.
            Dim led As Byte = &H1
            For nLed As Integer = 0 To 7
                If ((value And led) <> 0) Then
                    imgboxLED(nLed).BackColor = Color.LightGreen
                Else
                    imgboxLED(nLed).BackColor = Color.Gray
                End If
                ' Byte shifts drop overflow, so the final shift yields 0 without error.
                led = led << 1
            Next
        End Set
        Get
            Return Nothing
        End Get
    End Property
End Class
