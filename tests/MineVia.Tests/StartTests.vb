Public Class StartTests

    <Fact>
    Public Sub MainFormOpensGetTraceWithTheDevicesFound()
        Run(Sub()
                Forms.MainForm.Show()
                Assert.True(Forms.GetTrace.Visible)
                Assert.Same(Forms.MainForm, Forms.GetTrace.MdiParent)
                Assert.Equal(New Object() {"ASRL1::INSTR"}, Forms.GetTrace.COMComboBox.Items.Cast(Of Object)().ToArray())
                Assert.Equal("USB0::0x0AAD::0x0001::SN1::INSTR", Forms.GetTrace.USBComboBox.Text)
                Assert.Equal("GPIB0::18::INSTR", Forms.GetTrace.GPIBComboBox.Text)
                Assert.Equal("TCPIP0::127.0.0.1::inst0::INSTR", Forms.GetTrace.TCPIPComboBox.Text)
            End Sub)
    End Sub

End Class
