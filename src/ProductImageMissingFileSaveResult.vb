Option Strict On

''' <summary>
''' What ProductImageMissingFileStore did with a downloaded image.
''' </summary>
Public Enum ProductImageMissingFileSaveResult
    AlreadyExists = 0
    Downloaded = 1
End Enum
