Imports Xunit

Public Class PasswordTests

    <Fact>
    Public Sub SerialNumberFormOpensFromThankYouAndRefusesEverySerial()
        OnUiThread(
            Sub()
                Dim notice As Thankyou = Forms.Thankyou
                notice.Show()
                ' Pressing the trial notice's Button1 disposes the notice and leaves the serial
                ' form showing as its default instance.
                notice.Button1.PerformClick()
                Assert.True(notice.IsDisposed)
                Dim serial As password = Forms.password
                Assert.True(serial.Visible)

                ' An empty box and a typed serial are refused with different titles, and the form
                ' is still visible after both refusals.
                Assert.Equal({"No serial number"}, MessageTitles(AddressOf serial.OKButton.PerformClick))
                serial.SerialTextBox.Text = "ABCD-1234-EFGH-5678"
                Assert.Equal({"Invalid serial number"}, MessageTitles(AddressOf serial.OKButton.PerformClick))
                Assert.True(serial.Visible)
            End Sub)
    End Sub
End Class
