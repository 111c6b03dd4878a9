Namespace RaceTab
''' <summary>
''' Edits the bar heights of one flight of a vertical jump, one height a row. The heights are kept
''' comma delimited in the flight's HeatData, in the event's default units.
''' </summary>
Public Class frmBarHeights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised after the heights are saved and just before the form closes.
    ''' </summary>
    Public Event ChangesSaved()

    Dim Meet As Meet
    Dim Daddy As frmMain
    Dim ThisEvent As MeetEvent
    Dim ThisRound As Integer
    Dim ThisHeat As Integer
    ''' <summary>
    ''' Filled in the Load handler, not the constructor, and written back on save.
    ''' </summary>
    Dim HeatData As HeatData

    Friend WithEvents btnBack As liveBackButton
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents Heights As DataGridView

    ''' <summary>
    ''' r and h pick the round and flight whose HeatData is edited, and all controls are built here
    ''' in code.
    ''' </summary>
    Sub New(m As Meet, d As frmMain, ev As MeetEvent, r As Integer, h As Integer)
        Meet = m
        Daddy = d
        ThisEvent = ev
        ThisRound = r
        ThisHeat = h

        Dim pnlTop As New Panel With {.BackColor = Color.Black, .Dock = DockStyle.Top, .Height = 77, .Padding = New Padding(8)}
        Dim lblTitle As New Label With {.Text = "Bar Heights", .Dock = DockStyle.Left, .Width = 416, .ForeColor = Color.White, _
                                        .Font = New Font("Calibri", 15.75!, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(8, 0, 0, 0)}
        btnBack = New liveBackButton With {.Dock = DockStyle.Left, .Width = 57, .BackColor = Color.Transparent}
        pnlTop.Controls.Add(lblTitle)
        ' A docked control added later is laid out first, so the back button takes the far left
        ' and the title sits to its right.
        pnlTop.Controls.Add(btnBack)

        Dim pnlButtons As New Panel With {.Dock = DockStyle.Top, .Height = 46, .Padding = New Padding(2)}
        btnSave = New LiveTileItem With {.Caption = "Save", .Dock = DockStyle.Left, .Width = 120, .CaptionColor = Color.Black, _
                                         .CaptionFont = New Font("Calibri", 12.0!), .Icon = My.Resources.save_black, .IconWidth = 24, .IconHeight = 18, .Cursor = Cursors.Hand}
        pnlButtons.Controls.Add(btnSave)

        ' AllowUserToAddRows keeps a blank entry row at the bottom, which the save loop skips.
        Heights = New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = True, .AllowUserToDeleteRows = True, .RowHeadersVisible = True, _
                                         .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .BackgroundColor = Color.White}
        Heights.Columns.Add("mark", "Height")

        Dim pnlBody As New Panel With {.Dock = DockStyle.Fill, .Padding = New Padding(8)}
        pnlBody.Controls.Add(Heights)
        pnlBody.Controls.Add(pnlButtons)

        Controls.Add(pnlBody)
        ' The fill panel is added before the top bar so the bar claims its height first and the
        ' body fills the rest, and pnlBody uses the same order.
        Controls.Add(pnlTop)
        BackColor = Color.White
        Size = New Size(600, 500)
        Text = "Bar Heights"
    End Sub

    Private Sub frmBarHeights_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HeatData = Meet.HeatData_Get(ThisEvent.Id, ThisRound, ThisHeat)
        ' Splitting an empty string would give one empty item, so an empty list adds no blank row.
        If HeatData.BarHeights.Length > 0 Then
            For Each Height As String In HeatData.BarHeights.Split(","c)
                Heights.Rows.Add(Height)
            Next
        End If
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        ' EndEdit commits a cell still being typed in, so the last height entered is not lost on
        ' save.
        Heights.EndEdit()
        Dim BarHeights As New List(Of String)
        For Each Row As DataGridViewRow In Heights.Rows
            Dim Height As String = Util.IfNull(Row.Cells("mark").Value, "").ToString.Trim
            ' Blank cells and the entry row are dropped, so clearing a cell removes that height.
            If Not Row.IsNewRow AndAlso Height.Length > 0 Then
                ' Heights are stored the way the vertical series screen adds them.
                BarHeights.Add(ThisEvent.UnitsToText(ThisEvent.UnitsFromText(ThisEvent.CleanupTimeInput(Height)), 2, MeetEvent.UnitsOfMeasure.EventDefault, False))
            End If
        Next
        ' Heights keep the grid's row order, and no rows gives an empty string.
        HeatData.BarHeights = String.Join(",", BarHeights.ToArray())
        Meet.HeatData_Save(HeatData, ThisEvent)
        ' Handlers run only after HeatData_Save returns, so they see the stored heights.
        RaiseEvent ChangesSaved()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub
End Class
End Namespace
