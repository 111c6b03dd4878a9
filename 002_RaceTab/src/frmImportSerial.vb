' Lets the user pick serial port settings, open the port, and collect timer data into txtSplits,
' then saves and optionally hands off the times when the form closes. On load, the radio buttons
' are set to match SerialPort1's current settings, and SaveSettings copies them back just before
' the port opens. Bytes arrive by two paths: DataReceived posts ReadBytes to the window's thread,
' and PollTimer calls it every 250 ms. On close, any text is inserted as a timing session into
' Meet, and TimesImported is raised if the user agrees.
Option Explicit On

Imports System.IO.Ports
Imports System.Threading

Namespace RaceTab
Public Class frmImportSerial
    ''' <summary>
    ''' Must be set by the caller before the form closes with text, because FormClosing inserts into
    ''' Meet.TimingSessions.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Carries the raw txtSplits text and is raised only after the user answers Yes while closing.
    ''' </summary>
    Public Event TimesImported(ByVal Times As String)
    ''' <summary>
    ''' Written into the quoted name column of the saved session row.
    ''' </summary>
    Private SessionName As String = ""

    Private Sub frmImportSerial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MessageBox.Show("We are working on the serial import.  It still needs some work to interface properly with these old school timers. Look for this to be working great in a future update.  Now it's hit or miss!")

        ' The combo is filled with the detected ports, but its text is then set to
        ' SerialPort1.PortName even if that name is not in the list.
        Dim Ports As String() = IO.Ports.SerialPort.GetPortNames
        Dim port As String

        For Each port In Ports
            cbxPorts.Items.Add(port)
        Next

        cbxPorts.Text = SerialPort1.PortName

        ' Case Else means any handshake other than the three named ones checks the XOnXOff radio.
        Select Case SerialPort1.Handshake
            Case Handshake.None
                rdoHSNone.Checked = True
                Exit Select
            Case Handshake.RequestToSend
                rdoHSR2S.Checked = True
                Exit Select
            Case Handshake.RequestToSendXOnXOff
                rdoHSR2SXX.Checked = True
                Exit Select
            Case Else 'Handshake.XOnXOff
                rdoHSXX.Checked = True
        End Select

        ' A rate with no radio, such as 4800, leaves every baud radio unchecked, so the next
        ' SaveSettings falls through to 9600.
        Select Case SerialPort1.BaudRate
            Case 1200
                rdoBaud1200.Checked = True
                Exit Select
            Case 2400
                rdoBaud2400.Checked = True
                Exit Select
            Case 9600
                rdoBaud9600.Checked = True
                Exit Select
            Case 14400
                rdoBaud14400.Checked = True
                Exit Select
            Case 28800
                rdoBaud28800.Checked = True
                Exit Select
            Case 38400
                rdoBaud38400.Checked = True
                Exit Select
        End Select

        Select Case SerialPort1.Parity
            Case Parity.Even
                rdoParityEven.Checked = True
                Exit Select
            Case Parity.Mark
                rdoParityMark.Checked = True
                Exit Select
            Case Parity.None
                rdoParityNone.Checked = True
                Exit Select
            Case Parity.Odd
                rdoParityOdd.Checked = True
                Exit Select
            Case Else ' Parity.Space
                rdoParitySpace.Checked = True
        End Select

        Select Case SerialPort1.StopBits
            Case StopBits.None
                rdoSBNone.Checked = True
                Exit Select
            Case StopBits.One
                rdoSB1.Checked = True
                Exit Select
            Case StopBits.OnePointFive
                rdpSB15.Checked = True
                Exit Select
            Case Else ' StopBits.Two
                rdoSB2.Checked = True
        End Select
    End Sub

    ' SAVE TIMES if you want to save them
    Private Sub frmTimer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only non-empty text is saved, and it is saved whatever the user answers to the question
        ' below.
        If txtSplits.Text.Length > 0 Then
            ' Each value is wrapped in double quotes with embedded quotes doubled, so text 12"3
            ' becomes "12""3".
            Me.Meet.TimingSessions.Insert("name, times", """" & Replace(SessionName, """", """""") & """, """ & Replace(txtSplits.Text, """", """""") & """")
            If MessageBox.Show("Do you want to import these times into current race?", "Import Times", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                RaiseEvent TimesImported(txtSplits.Text)
            Else
                MessageBox.Show("Okay.  Times have been saved for later use.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each chain ends in an Else, so a value is always assigned even when no radio is checked:
    ''' 9600 baud, XOnXOff, Space parity or OnePointFive stop bits. Data bits are always 8.
    ''' </summary>
    Private Sub SaveSettings()
        SerialPort1.PortName = cbxPorts.GetItemText(cbxPorts.SelectedItem)

        If rdoBaud1200.Checked Then
            SerialPort1.BaudRate = 1200
        ElseIf rdoBaud14400.Checked Then
            SerialPort1.BaudRate = 14400
        ElseIf rdoBaud2400.Checked Then
            SerialPort1.BaudRate = 2400
        ElseIf rdoBaud28800.Checked Then
            SerialPort1.BaudRate = 28800
        ElseIf rdoBaud38400.Checked Then
            SerialPort1.BaudRate = 38400
        Else
            SerialPort1.BaudRate = 9600
        End If

        If rdoHSNone.Checked Then
            SerialPort1.Handshake = Handshake.None
        ElseIf rdoHSR2S.Checked Then
            SerialPort1.Handshake = Handshake.RequestToSend
        ElseIf rdoHSR2SXX.Checked Then
            SerialPort1.Handshake = Handshake.RequestToSendXOnXOff
        Else
            SerialPort1.Handshake = Handshake.XOnXOff
        End If

        If rdoParityEven.Checked Then
            SerialPort1.Parity = Parity.Even
        ElseIf rdoParityMark.Checked Then
            SerialPort1.Parity = Parity.Mark
        ElseIf rdoParityNone.Checked Then
            SerialPort1.Parity = Parity.None
        ElseIf rdoParityOdd.Checked Then
            SerialPort1.Parity = Parity.Odd
        Else
            SerialPort1.Parity = Parity.Space
        End If

        If rdoSB1.Checked Then
            SerialPort1.StopBits = StopBits.One
        ElseIf rdoSB2.Checked Then
            SerialPort1.StopBits = StopBits.Two
        ElseIf rdoSBNone.Checked Then
            SerialPort1.StopBits = StopBits.None
        Else
            SerialPort1.StopBits = StopBits.OnePointFive
        End If

        SerialPort1.DataBits = 8
    End Sub

    ' OPEN PORT
    Private Sub btnReceive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReceive.Click
        ' IF PORT IS OPEN THEN LETS CLOSE IT
        If SerialPort1.IsOpen Then
            ' Closing unlocks the settings group again and disables the command buttons, which
            ' need an open port.
            SerialPort1.Close()
            btnReceive.Text = "Open Port"
            grpTimer.Enabled = True
            grpCommands.Enabled = False
        Else ' PORT IS CLOSED LETS OPEN IT UP
            Try
                ' SaveSettings runs inside the Try, so a rejected setting is reported like an open
                ' failure. The button and group changes run only if Open succeeds.
                SaveSettings()
                SerialPort1.Open()
                btnReceive.Text = "Close Port"
                grpTimer.Enabled = False
                grpCommands.Enabled = True
            Catch ex As Exception
                MessageBox.Show("Error opening that port." & vbCrLf & vbCrLf & ex.ToString())
            End Try
        End If
    End Sub

    ' This event will be raised in the secondary thread
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' Determine which event occurred
        Select Case e.EventType

            ' An EOF happened
            Case IO.Ports.SerialData.Eof

                ' Data Received
            Case IO.Ports.SerialData.Chars
                ' The split box is changed on the window's thread only.
                BeginInvoke(New Action(AddressOf ReadBytes))

            ' Eof and every other event type are ignored; only Chars leads to a read.
            Case Else

        End Select
    End Sub

    ' Mono never raises DataReceived, so a timer also reads whatever the port holds.
    Private WithEvents PollTimer As New System.Windows.Forms.Timer With {.Interval = 250, .Enabled = True}

    ''' <summary>
    ''' Runs on the window's thread. The timer is enabled when it is constructed, and IsOpen is
    ''' checked first so BytesToRead is never read from a closed port.
    ''' </summary>
    Private Sub PollTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PollTimer.Tick
        If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then ReadBytes()
    End Sub

    ''' <summary>
    ''' Reached from both DataReceived and PollTimer, always on the window's thread. The lock keeps
    ''' two callers from taking bytes off the port in interleaved order.
    ''' </summary>
    Private Sub ReadBytes()
        Dim indata As Byte
        SyncLock SerialPort1
            ' BytesToRead is read once when the loop starts; bytes that arrive during the loop
            ' are handled by the next read.
            For i As Integer = 0 To SerialPort1.BytesToRead - 1
                ' ReadByte returns an Integer, which is narrowed to a Byte. Bytes that
                ' Sprint8.isData rejects are consumed and dropped.
                indata = CByte(SerialPort1.ReadByte)

                If Sprint8.isData(indata) Then
                    ' Each accepted byte is converted by Sprint8.BCDtoASCII and appended to the
                    ' end of the splits box.
                    txtSplits.Text &= Sprint8.BCDtoASCII(indata)
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Toggles manual editing of the splits. The button text names what the next click will do.
    ''' </summary>
    Private Sub btnManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManual.Click
        If txtSplits.ReadOnly = False Then
            txtSplits.ReadOnly = True
            btnManual.Text = "Manual"
        Else
            txtSplits.ReadOnly = False
            btnManual.Text = "Lock"
        End If
    End Sub

    ''' <summary>
    ''' Sends a single byte of value 1, but only when rdoSprint8 is selected. grpCommands is enabled
    ''' only while the port is open.
    ''' </summary>
    Private Sub btnStartCommand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartCommand.Click
        If rdoSprint8.Checked Then
            Dim arr(0) As Byte
            arr(0) = CByte(1)
            SerialPort1.Write(arr, 0, 1)
        End If

    End Sub

    ''' <summary>
    ''' Choosing Sprint8 presets 9600 baud, no parity and one stop bit. These reach the port only at
    ''' the next SaveSettings, and unchecking it leaves the radios as they are.
    ''' </summary>
    Private Sub rdoSprint8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSprint8.CheckedChanged
        If rdoSprint8.Checked Then
            ' AUTOMATIC CONVERSION
            rdoBaud9600.Checked = True
            rdoParityNone.Checked = True
            rdoSB1.Checked = True
        End If
    End Sub
End Class
End Namespace
