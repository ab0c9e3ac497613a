Imports WindowsApplication

Public Class StartTests

    <Fact>
    Public Sub StartOpensMainWithTheSettingsOfTheCnfFiles()
        ' A fresh STA thread has a default Main that is not yet shown and no message loop yet, so
        ' Application.Run can start the program as it normally starts.
        OnNewThread(Sub()
                        Dim seen As Main = Nothing
                        ' Idle runs once the loop is pumping. The first time Main is visible it is
                        ' closed, which ends Run and lets the assertions run.
                        AddHandler Application.Idle, Sub()
                                                         If seen Is Nothing AndAlso Global.WindowsApplication.My.MyProject.Forms.Main.Visible Then
                                                             seen = Global.WindowsApplication.My.MyProject.Forms.Main
                                                             seen.Close()
                                                         End If
                                                     End Sub
                        Global.WindowsApplication.My.MyProject.Application.Run(New String() {})
                        Assert.NotNull(seen)
                        ' These values are the ones the cnf files hold at the start, which
                        ' SettingsTests restores.
                        Assert.Equal(100.0F, QR_Width)
                        Assert.Equal(30.0F, QR_SendY)
                        Assert.Equal("50", seen.txt_PRN_ML.Text)
                        Assert.True(seen.chkOP3.Checked)
                        Assert.Equal("300", seen.txtOP12.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EnterAddsAnEntryDrawnAsAQrCodeThatDecodesBack()
        Dim f = Shown()
        f.listQR.Items.Clear()
        f.txtQR.Text = "品番A-100,ねじ"
        ' Enter in txtQR adds the entry and empties the box.
        Press(f.txtQR, Keys.Enter)
        Assert.Equal("", f.txtQR.Text)
        ' The first code is drawn at the margin origin.
        Dim cell As New Rectangle(mgnPicX, mgnPicY, QR_Width, QR_Height)
        Assert.Equal("品番A-100,ねじ", Decode(Picture(f), cell))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowOnlyOnYes()
        OnNewThread(Sub()
                        Dim f As Main = Nothing
                        Dim openAfterNo As Boolean
                        AddHandler Application.Idle, Sub()
                                                         If f Is Nothing AndAlso Global.WindowsApplication.My.MyProject.Forms.Main.Visible Then
                                                             f = Global.WindowsApplication.My.MyProject.Forms.Main
                                                             ' Each answer is armed before its click because the
                                                             ' exit prompt is modal.
                                                             Answer("No")
                                                             f.btnEnd.PerformClick()
                                                             ' After "No" the window must still be visible. After
                                                             ' "Yes" it is closed and disposed.
                                                             openAfterNo = f.Visible
                                                             Answer("Yes")
                                                             f.btnEnd.PerformClick()
                                                         End If
                                                     End Sub
                        Global.WindowsApplication.My.MyProject.Application.Run(New String() {})
                        Assert.True(openAfterNo)
                        Assert.True(f.IsDisposed)
                    End Sub)
    End Sub

End Class
