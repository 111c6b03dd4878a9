' Sends usage events and page views to Google Analytics through the GaDotNet library without
' making the caller wait. The constructor stores the action, label and value, with nulls replaced
' by empty text or zero. logEvent and logPageView each start a background thread that checks for
' an internet connection, builds a tracking request and fires it. Any exception during the send is
' swallowed, so tracking problems never reach the caller. Background threads don't keep the
' process alive, so a send still running at exit can be cut off.
Imports System.Threading

Namespace RaceTab
Public Class AnalyticsTracker
	Dim AccountID As String = "UA-XXXXXXX-X"
	Dim _action, _label As String
	Dim _value As Integer
	Public Sub New(ByVal Action As String, ByVal Label As String, ByVal Value As Integer)
		_action = Util.IfNull(Action, "")
		_label = Util.IfNull(Label, "")
		_value = Util.IfNull(Value, 0)
	End Sub
	Public Sub logEvent()
		Dim trackingThread As Threading.Thread
		trackingThread = New Thread(AddressOf _logEventCallback)
		trackingThread.IsBackground = True
		trackingThread.Start()
	End Sub
	Private Sub _logEventCallback()
		If Util.IsInternetConnection() Then
			Try
				Dim TrackingData As GaDotNet.Common.Data.GoogleEvent = New GaDotNet.Common.Data.GoogleEvent("timing-stats.example", "RaceTab " + My.Settings.Version, _action, _label, _value)
				Dim TrackingRequest As GaDotNet.Common.Data.TrackingRequest = (New GaDotNet.Common.Helpers.RequestFactory).BuildRequest(TrackingData)
				' The account code is set on the built request, so every event and page view goes
				' to the same account.
				TrackingRequest.AnalyticsAccountCode = AccountID
				GaDotNet.Common.GoogleTracking.FireTrackingEvent(TrackingRequest)
			Catch ex As Exception
				' Don't worry about exceptions in google analytics.
			End Try
		End If
	End Sub
	Public Sub logPageView()
		Dim trackingThread As Threading.Thread
		trackingThread = New Thread(AddressOf _logPageview)
		trackingThread.IsBackground = True
		trackingThread.Start()
	End Sub
	Private Sub _logPageview()
		If Util.IsInternetConnection() Then
			Try
				Dim TrackingData As GaDotNet.Common.Data.GooglePageView = New GaDotNet.Common.Data.GooglePageView("RaceTab", "timing-stats.example", "http://timing-stats.example/" + My.Settings.Version)
				Dim TrackingRequest As GaDotNet.Common.Data.TrackingRequest = (New GaDotNet.Common.Helpers.RequestFactory).BuildRequest(TrackingData)
				TrackingRequest.AnalyticsAccountCode = AccountID
				GaDotNet.Common.GoogleTracking.FireTrackingEvent(TrackingRequest)
			Catch ex As Exception
				' Don't worry about exceptions in google analytics.
			End Try
		End If
	End Sub

End Class
End Namespace
