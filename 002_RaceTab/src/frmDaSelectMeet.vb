' Lets the user pick a meet from a list loaded from TFRRS and hands the choice to whoever listens.
' On load, an empty stored user name or password sends the user to a login dialog whose result
' events lead back into this form. If both are present, the form loads the meets directly.
' LoadMeets connects and logs in only when no Client exists yet, then fills the grid. Every Close
' call here follows one of the two events, and both events pass the current Client.
Imports System.Web.Script.Serialization

Namespace RaceTab
Public Class frmDaSelectMeet
    Public Settings As New RaceTabSettings()
    ''' <summary>
    ''' Daddy has no declared type, so LoadDialog is called late-bound. It must be set before Load
    ''' runs, because Load may use it to show the login dialog.
    ''' </summary>
    Public Daddy
    ''' <summary>
    ''' Stays Nothing until a successful login supplies a client or LoadMeets builds one; a non-null
    ''' client makes LoadMeets skip connecting.
    ''' </summary>
    Public Client As TfrrsJsonClient = Nothing

    ''' <summary>
    ''' Both events carry the client so a listener can reuse the session even when no meet was
    ''' chosen.
    ''' </summary>
    Public Event meetSelected(ByVal daMeet As TfrrsJsonClient.DaMeet, ByVal client As TfrrsJsonClient)
    Public Event meetNotSelected(ByVal client As TfrrsJsonClient)

    ''' <summary>
    ''' Returns Nothing when no row is selected or the first selected row is the grid's placeholder
    ''' row for new entries.
    ''' </summary>
    Private ReadOnly Property SelectedRow() As DataGridViewRow
        Get
            If (List.SelectedRows.Count = 0) Then
                Return Nothing
            End If
            Dim curRow As DataGridViewRow = List.SelectedRows(0)
            If (Not curRow Is Nothing AndAlso Not curRow.IsNewRow) Then
                Return curRow
            Else
                Return Nothing
            End If
        End Get
    End Property

    Private Sub frmDaSelectMeet_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtUserName.Text = Settings.GetSetting("TFRRS User Name", "")

        ' Or evaluates both sides; either empty value opens the login dialog instead of loading
        ' meets here.
        If ((txtUserName.Text.Length = 0) Or (Settings.GetSetting("TFRSS Password", "").Length = 0)) Then
            ' they need to login
            Dim frm2 As New frmDaLogin()
            AddHandler frm2.LoginSucceeded, AddressOf loginSuccess
            AddHandler frm2.LoginFailed, AddressOf loginFailure
            Daddy.LoadDialog(frm2)
        Else
            LoadMeets()
        End If
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        ' if the data grid is empty... throw up a message and bail
        Dim curRow As DataGridViewRow = SelectedRow
        If (curRow Is Nothing) Then
            MessageBox.Show("No meet is selected.")
            Exit Sub
        End If

        If (curRow.IsNewRow) Then
            MessageBox.Show("No meet is selected.")
            Exit Sub
        End If

        ' The event is raised before Close so handlers run while the form and its grid still
        ' exist.
        Dim daMeet As New TfrrsJsonClient.DaMeet(curRow)
        RaiseEvent meetSelected(daMeet, Client)
        Close()
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        RaiseEvent meetNotSelected(Client)
        Close()
    End Sub

    Private Sub loginSuccess(ByVal Client As TfrrsJsonClient)
        ' The parameter shadows the field, hence Me. Because Client is now set, LoadMeets binds
        ' the grid without connecting again.
        Me.Client = Client
        txtUserName.Text = Settings.GetSetting("TFRRS User Name", "")
        LoadMeets()
    End Sub

    Private Sub loginFailure(ByVal Client As TfrrsJsonClient)
        RaiseEvent meetNotSelected(Client)
        Close()
    End Sub

    Private Sub LoadMeets()
        If (Client Is Nothing) Then
            Client = New TfrrsJsonClient()
            ' Steps run in order: initialize, get a client key, validate it, then log in. The
            ' first failure shows a message, raises meetNotSelected and closes the form.
            Client.Initalize(False)
            If (Client.GetClientKey()) Then
                If (Client.ValidateClientKey()) Then
                    Dim userName As String = Settings.GetSetting("TFRRS User Name", "")
                    Dim password As String = Settings.GetSetting("TFRSS Password", "")
                    If ((userName.Length = 0) Or (password.Length = 0)) Then
                        MessageBox.Show("Login to TFRRS failed.")
                        RaiseEvent meetNotSelected(Client)
                        Close()
                        Exit Sub
                    End If
                    If (Not Client.Login(userName, password)) Then
                        MessageBox.Show(Client.LastError, "TFRRS Login Error")
                        RaiseEvent meetNotSelected(Client)
                        Close()
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Error validating client key. " & Client.LastResponse)
                    RaiseEvent meetNotSelected(Client)
                    Close()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Error validating connection to TFRRS. " & Client.LastResponse)
                RaiseEvent meetNotSelected(Client)
                Close()
                Exit Sub
            End If
        End If

        List.DataSource = Client.MeetsData
        ' Hiding every column first leaves only the five listed ones visible.
        List.HideAllColumns()
        List.ShowColumn("date_begin", "Start", 0, 1, 60, True)
        List.ShowColumn("date_end", "End", 1, 1, 60, True)
        List.ShowColumn("name", "Meet Name", 2, 3, 180, True)
        List.ShowColumn("meet_id", "TFRRS ID", 3, 2, 120, True)
        List.ShowColumn("has_entries", "DA?", 4, 1, 60, True)
    End Sub

    Private Sub lnkLogout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLogout.LinkClicked
        Dim frm As New frmDaLogin
        AddHandler frm.LoginSucceeded, AddressOf loginSuccess
        ' Only success is handled here, so a failed login leaves this form open with its current
        ' list and Client.
        Daddy.LoadDialog(frm)
    End Sub
End Class
End Namespace
