Imports System.Reflection

Public Class LinkTests

    <Fact>
    Sub InfoLinksHandTheirAddressesToTheBrowserAndTheProgramKeepsRunning()
        Dim driver As New FormDriver()
        ' The old BROWSER value is kept and restored in Finally; tests run one at a time, so no
        ' other test sees the change meanwhile.
        Dim browser As String = Environment.GetEnvironmentVariable("BROWSER")
        ' With no desktop, xdg-open runs the BROWSER command with the address, and echo prints it
        ' to the captured output.
        Environment.SetEnvironmentVariable("BROWSER", "echo")
        Try
            Dim opened As String = driver.Output(Sub()
                                                     driver.Run(Sub()
                                                                    For Each name As String In {"LinkLabel5", "LinkLabel6"}
                                                                        Dim label As LinkLabel = driver.Get(Of LinkLabel)(name)
                                                                        ' Invoking OnLinkClicked raises LinkClicked as a
                                                                        ' left click on the first link would, with no mouse
                                                                        ' needed.
                                                                        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0), MouseButtons.Left)})
                                                                    Next
                                                                    Assert.True(driver.Form.Visible)
                                                                End Sub)
                                                 End Sub)
            ' One echoed line per label, in the order they were clicked.
            Assert.Equal("http://www.vendor-site.example" & vbLf & "mailto:support@vendor-site.example" & vbLf, opened)
        Finally
            Environment.SetEnvironmentVariable("BROWSER", browser)
        End Try
    End Sub

End Class
