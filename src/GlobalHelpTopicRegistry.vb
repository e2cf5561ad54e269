''' <summary>
''' Maps help topics to HTML page names and converts legacy integer topic IDs into GlobalHelpTopic
''' values.
''' </summary>
Module GlobalHelpTopicRegistry
    Private ReadOnly topicPageMap As New System.Collections.Generic.Dictionary(Of GlobalHelpTopic, String) From
    {
        {GlobalHelpTopic.PmsEntrySectionHelp, "PmsEntrySectionHelp.html"}
    }

    ''' <summary>
    ''' Only PmsEntrySectionHelp has a page. For any other topic this returns False and topicPage
    ''' becomes Nothing.
    ''' </summary>
    Public Function TryGetTopicPage(ByVal topic As GlobalHelpTopic, ByRef topicPage As String) As Boolean
        Return topicPageMap.TryGetValue(topic, topicPage)
    End Function

    Public Function TryResolveTopicFromLegacyTopicId(ByVal legacyTopicId As Integer,
                                                     ByRef topic As GlobalHelpTopic) As Boolean
        ' An undefined integer fails here. A defined value equal to None also fails, although
        ' topic is still set to it.
        If [Enum].IsDefined(GetType(GlobalHelpTopic), legacyTopicId) Then
            topic = CType(legacyTopicId, GlobalHelpTopic)
            Return topic <> GlobalHelpTopic.None
        End If

        topic = GlobalHelpTopic.None
        Return False
    End Function
End Module
