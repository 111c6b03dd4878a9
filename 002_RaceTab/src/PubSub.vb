' Routes topic messages to subscriber objects by calling a named public method on each, on the
' publishing thread. Three shared hashtables hold the state: subscriber key to Subscriber, topic
' name to subscriber keys, and caller identity to the keys it registered. The caller table lets
' UnsubscribeByCaller drop all of an object's subscriptions together. Publish wraps the text in a
' Message, and PublishTopic looks each key up again at delivery, so removing a subscriber stops
' its callbacks at once. Topic "*" is a wildcard for both publishing and subscribing.
Imports System.Threading

Namespace RaceTab
Public Class PubSub
  Protected Shared _Subscribers As New Hashtable
  Protected Shared _Topics As New Hashtable
  Protected Shared _Callers As New Hashtable

  Private Shared Function getTopic(topicName As String) As List(Of String)
    If Not _Topics.ContainsKey(topicName) Then
      _Topics.Add(topicName, New List(Of String))
    End If

    Return DirectCast(_Topics(topicName), List(Of String))
  End Function

  Private Shared Function getCaller(win As Object) As List(Of String)
    Try
      Dim key As String = ""
      ' Late binding uses the caller's window handle when it has one, otherwise its ToString text,
      ' so objects with equal text share one list. A Nothing caller fails both ways, and the outer
      ' Catch returns Nothing.
      Try
        key = win.Handle.ToString
      Catch ex As Exception
        key = win.ToString
      End Try
      If Not _Callers.ContainsKey(key) Then
        _Callers.Add(key, New List(Of String))
      End If

      Return DirectCast(_Callers(key), List(Of String))
    Catch ex As Exception
      Return Nothing
    End Try
  End Function

  Private Shared Function getSubscriber(key As String) As Subscriber
    If _Subscribers.ContainsKey(key) Then
      Return DirectCast(_Subscribers(key), Subscriber)
    Else
      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' Each call gets a new GUID key, so subscribing the same method twice makes two entries and two
  ''' callbacks per publish.
  ''' </summary>
  Public Shared Function Subscribe(ByRef caller As Object, topicName As String, methodName As String) As Subscriber
    Dim topic As List(Of String) = getTopic(topicName)
    Dim callersubs As List(Of String) = getCaller(caller)
    Dim result As New Subscriber(topicName, caller, methodName)
    _Subscribers.Add(result.Key, result)
    topic.Add(result.Key)
    If callersubs IsNot Nothing Then
      callersubs.Add(result.Key)
    End If
    Return result
  End Function

  Public Shared Sub Unsubscribe(subscriber As Subscriber)
    If subscriber IsNot Nothing Then
      UnsubscribeByTopicAndKey(subscriber.TopicName, subscriber.Key)
    End If
  End Sub

  ''' <summary>
  ''' An unknown topic name is left registered with an empty list, since getTopic creates it.
  ''' </summary>
  Public Shared Sub UnsubscribeByTopicAndKey(topicName As String, key As String)
    Dim topic As List(Of String) = getTopic(topicName)
    topic.Remove(key)
    _Subscribers.Remove(key)
  End Sub

  Public Shared Sub UnsubscribeByCaller(win As Object)
    Dim callersubs As List(Of String) = getCaller(win)

    If callersubs IsNot Nothing Then
      ' Unsubscribe never touches this list, so it can be enumerated while unsubscribing. Keys
      ' already removed yield Nothing, which Unsubscribe ignores.
      For Each item In callersubs
        Unsubscribe(getSubscriber(item))
      Next
      callersubs.Clear()
    End If
  End Sub

  Public Class Subscriber
    Public TopicName As String
    Public Caller As Object
    Public MethodName As String
    Public Key As String

    Public Sub New(topicName As String, ByRef c As Object, m As String)
      Me.TopicName = topicName
      Me.Caller = c
      Me.MethodName = m
      Me.Key = Guid.NewGuid.ToString("N")
    End Sub
  End Class

  Public Class Message
    Public TopicName As String
    Public Origin As Object
    Public cc As String
    Public Id As Integer = 0

    Public Sub New(topicName As String, message As String, origin As Object)
      Me.TopicName = topicName
      cc = message
      Me.Origin = origin
      ' "42" gives Id 42, "3.7" rounds to 4, and "abc" leaves 0. Numeric text beyond Integer range
      ' makes CInt throw.
      If IsNumeric(message) Then
        Id = CInt(message)
      End If
    End Sub
  End Class

  ''' <summary>
  ''' Publish a message or just let the system know this Topic is important
  ''' </summary>
  ''' <param name="topicName">the Topic to publish, possible Wildcard * for all Topics</param>
  ''' <param name="message">Any information you want to pass to the Topic Subscribers</param>
  ''' <param name="origin">Who send this message</param>
  ''' <remarks>Note the Message will be sent to Subscribers as a PubSub.Message object</remarks>
  Public Shared Sub Publish(ByRef origin As Object, topicName As String, Optional message As String = "")
    Dim msg As New Message(topicName, message, origin)
    If topicName = "*" Then
      ' Keys are copied first, and every existing topic, "*" included, is published once.
      Dim names(_Topics.Count - 1) As String
      _Topics.Keys.CopyTo(names, 0)
      For Each name As String In names
        PublishTopic(name, msg)
      Next
      Return
    End If
    ' A named topic is delivered before the wildcard subscribers. An unknown name reaches only "*"
    ' subscribers.
    If _Topics.ContainsKey(topicName) Then
      PublishTopic(topicName, msg)
    End If
    ' Wildcard subscribers receive every topic. Publishing "*" itself reaches every topic once.
    If _Topics.ContainsKey("*") Then
      PublishTopic("*", msg)
    End If
  End Sub

  Private Shared Sub PublishTopic(topicName As String, message As Message)
    Dim topic As List(Of String) = getTopic(topicName)
    ' CallByName passes this array as the argument list, so subscriber methods must take one
    ' parameter that accepts a Message.
    Dim param() As Object = {message}

    Try
      ' A copy of this topic's list is enumerated, so subscribers may change the list during the
      ' callback.
      For Each item As String In topic.ToArray()
        ' Swallowing errors per subscriber keeps one failing callback from stopping the rest.
        Try
          Dim s As Subscriber = getSubscriber(item)
          If s IsNot Nothing Then
            If s.Caller IsNot Nothing Then
              CallbackInSameThread(s, param)
            End If
          End If
        Catch ex As Exception
        End Try
      Next
    Catch ex As Exception
    End Try
  End Sub

  Private Shared Sub CallbackInSameThread(Callback As Subscriber, param As Object())
    CallByName(Callback.Caller, Callback.MethodName, CallType.Method, param)
  End Sub

  Protected Shared worker As New System.ComponentModel.BackgroundWorker()
  Private Shared Sub CallbackInNewThread(Callback As Subscriber, param As Object())
    Try
      Dim T As New Thread(Sub()
                            CallByName(Callback.Caller, Callback.MethodName, CallType.Method, param)
                          End Sub)
      T.IsBackground = True
      T.Start()
    Catch ex As Exception

    End Try

  End Sub

End Class
End Namespace
