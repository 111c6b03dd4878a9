' Shows live IPICO tag reads from the reader held by the main form in a side panel. The form
' subscribes to the reader's tag-read event only once listening starts, or at load if the reader
' is already listening. Each read is appended with its formatted time, and the form closes itself
' when listening stops.
Namespace RaceTab
Public Class frmIpicoPeek
    Public Daddy As frmMain
    Public Meet As Meet
    Public ThisEvent As MeetEvent

    ''' <summary>
    ''' Lets a read raised off the UI thread be re-invoked on the thread that owns the text box.
    ''' </summary>
    Private Delegate Sub onTagRead_Delegate(ByVal Result As IpicoReader.IpicoResult)

#Region "Events"

    Private Sub frmIpicoPeek_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Daddy.Ipico.isListening = True Then
            StartListening()
        End If

        ' Listening that starts later attaches the tag handler, and listening that stops closes
        ' this panel.
        AddHandler Daddy.Ipico.StartListening, AddressOf StartListening
        AddHandler Daddy.Ipico.StopListening, AddressOf StopListening
    End Sub

    Private Sub frmIpicoPeek_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Detaches all three handlers so the reader stops calling into the closed form.
        RemoveHandler Daddy.Ipico.TagRead, AddressOf onTagRead
        RemoveHandler Daddy.Ipico.StartListening, AddressOf StartListening
        RemoveHandler Daddy.Ipico.StopListening, AddressOf StopListening
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        If MessageBox.Show("Do you want stop listening for IPICO tag reads?", "Close IPICO Connnection?", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            If Daddy.Ipico.isListening = True Then
                'Disconnect from the reader
                Try
                    Daddy.Ipico.CloseLiveConnection()
                    Daddy.Ipico = New IpicoReader
                Catch ex As Exception
                    MessageBox.Show("Error disconnecting from IPICO reader. Here is the error message: " & ex.ToString)
                End Try
            End If
        End If
        ' Runs whether or not the user answered Yes.
        Daddy.CloseSlidePanel(Me)
    End Sub

    Private Sub picMinimize_Click(sender As System.Object, e As System.EventArgs) Handles picMinimize.Click
        Daddy.CollapseSidePanel()
    End Sub

    Private Sub picMaximize_Click(sender As System.Object, e As System.EventArgs) Handles picMaximize.Click
        Daddy.ExpandSidePanel()
    End Sub

#End Region

#Region "Ipico Events"

    Private Sub onTagRead(ByVal Result As IpicoReader.IpicoResult)
        If txtChipReads.InvokeRequired Then
            Dim d As New onTagRead_Delegate(AddressOf onTagRead)
            Me.txtChipReads.Invoke(d, New Object() {Result})
        Else
            ' Formats the interval to 2 decimals in the event's default units, and the same string
            ' feeds the last-read label.
            Dim timestr As String = ThisEvent.UnitsToText(Result.TimeInterval, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
            txtChipReads.Text = txtChipReads.Text & Result.TagID & " " & Result.Timestamp & " " & timestr & vbNewLine
            ' Puts the caret at the end and scrolls there, so the newest read stays visible.
            txtChipReads.SelectionStart = txtChipReads.Text.Length
            txtChipReads.SelectionLength = 0
            txtChipReads.ScrollToCaret()

            lblLastRead.Text = timestr
        End If
    End Sub

    Private Sub StartListening()
        AddHandler Daddy.Ipico.TagRead, AddressOf onTagRead
    End Sub

    Private Sub StopListening()
        ' Unsubscribing is left to FormClosing, which closing the panel triggers.
        Daddy.CloseSlidePanel(Me)
    End Sub

#End Region


End Class
End Namespace
