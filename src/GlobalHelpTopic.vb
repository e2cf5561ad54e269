Option Strict On

''' <summary>
''' Mapped help topics. The values are the legacy topic ids that
''' GlobalHelpTopicRegistry.TryResolveTopicFromLegacyTopicId accepts.
''' </summary>
Public Enum GlobalHelpTopic As Integer
    None = 0
    PmsEntrySectionHelp = 1
End Enum
