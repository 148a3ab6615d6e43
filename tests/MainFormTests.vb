Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test builds its own frmMain through ShowMain and disposes it with Using, so no form state
''' carries over from one test to the next.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' There are four rows of two values, and the last two rows are equal. Each expected speed line
    ''' below matches the difference between neighbouring rows times 50000. For example, 0.3−0.1=0.2
    ''' gives 10000 and 0.1−0.2=−0.1 gives −5000. The equal final rows give J00 J10.
    ''' </summary>
    Friend Const Data As String = "0.1 0.2" & vbCrLf & "0.3 0.1" & vbCrLf & "0.5 0" & vbCrLf & "0.5 0"

    Private Shared Sub AssertPortsListed(ByVal form As frmMain)
        Dim ports As String() = SerialPort.GetPortNames()
        ' The baud items are compared as boxed Integers, so Items holding the strings "9600" and
        ' so on would fail here, while the default is checked through Text.
        Assert.Equal(New Object() {9600, 19200, 38400, 57600, 115200}, form.cmbBaud1.Items.Cast(Of Object)().ToArray())
        Assert.Equal("57600", form.cmbBaud1.Text)
        Assert.Equal(ports, form.cmbPort1.Items.Cast(Of String)().ToArray())
        ' The count of ports on this machine decides the expected wording: one port gives the
        ' singular, while zero or several give the number followed by "Ports Found".
        Assert.Equal(If(ports.Length = 1, "One Port Found", ports.Length & " Ports Found"), form.MessagesLbl.Text)
    End Sub

    <Fact>
    Public Sub StartListsPortsAndBaudRates_AndRefreshListsThemAgain()
        Using form As frmMain = ShowMain()
            AssertPortsListed(form)
            ' The label is cleared first, so the second check passes only if Refresh writes the
            ' message again.
            form.MessagesLbl.Text = ""
            form.RefreshButton.PerformClick()
            AssertPortsListed(form)
        End Using
    End Sub

    ''' <summary>
    ''' All three inputs must produce the same three lines: with a header, without one, and with a
    ''' trailing blank line.
    ''' </summary>
    <Theory>
    <InlineData("header" & vbCrLf, "")>
    <InlineData("", "")>
    <InlineData("header" & vbCrLf, vbCrLf)>
    Public Sub LoadToMemoryListsTheFrameSpeeds_WithOrWithoutHeader_SkippingABlankLine(ByVal header As String, ByVal blank As String)
        Using form As frmMain = ShowMain()
            ' Enable makes the button visible and enabled, because PerformClick does nothing on a
            ' control that can't be selected.
            Enable(form.Button2)
            form.TextBox1.Text = header & Data & blank
            form.Button2.PerformClick()
            Assert.Equal("J010000 J1-5000" & vbCrLf & "J010000 J1-5000" & vbCrLf & "J00 J10" & vbCrLf, form.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpeningAPortThatIsGoneSaysWhyAndStaysClosed()
        Using form As frmMain = ShowMain()
            ' The GUID gives a temp path that does not exist, so opening it must fail.
            form.cmbPort1.Text = Path.Combine(Path.GetTempPath(), "ttyGone" & Guid.NewGuid().ToString("N"))
            form.MessagesLbl.Text = ""
            form.btnConnect1.PerformClick()
            Assert.NotEqual("", form.MessagesLbl.Text)
            Assert.Equal("Open", form.btnConnect1.Text)
            Assert.False(form.SerialPort1.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub LoadToMemoryWithoutDataSaysSo()
        Using form As frmMain = ShowMain()
            Dim message As String = Nothing
            Enable(form.Button2)
            ' WithDialog reads the MsgBox text and closes the box; without that, PerformClick
            ' would block on the modal dialog.
            WithDialog(form, Sub() form.Button2.PerformClick(), Sub(box)
                                                                    message = MessageText(box)
                                                                    box.Close()
                                                                End Sub)
            Assert.Equal("No Data to Process...", message)
            Assert.Equal("", form.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenFileLoadsTheChosenFileWithoutItsLastLineBreak()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".asc")
        ' The file ends with a line break that the form is expected to drop when it loads the
        ' text.
        System.IO.File.WriteAllText(file, "header" & vbCrLf & Data & vbCrLf)
        Using form As frmMain = ShowMain()
            Enable(form.Button1)
            WithDialog(form, Sub() form.Button1.PerformClick(), Sub(dialog)
                                                                    ' The answer types the path into the dialog's only
                                                                    ' editable combo box and clicks its Open button.
                                                                    Dim fileName As ComboBox = dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                                                    fileName.Text = file
                                                                    dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Open").PerformClick()
                                                                End Sub)
            Assert.Equal("header" & vbCrLf & Data, form.TextBox1.Text)
            Assert.Equal(file, form.FileNameLbl.Text)
        End Using
        ' The file is deleted only after Using has disposed the form.
        System.IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub DmxIntervalShowsItsRateInHz()
        Using form As frmMain = ShowMain()
            form.DMXTimerInpt.Value = 40
            ' The expected text matches 1000 divided by the interval: 40 gives 25.00 and 20 gives
            ' 50.00.
            Assert.Equal("Hz = 25.00", form.DMXherzLbl.Text)
            form.DMXTimerInpt.Value = 20
            Assert.Equal("Hz = 50.00", form.DMXherzLbl.Text)
        End Using
    End Sub

End Class
