''' <summary>How DrawGroupBox draws a group's caption.</summary>
Public Enum CaptionMode
    EnableCaptionText
    DisableCaptionText
End Enum
