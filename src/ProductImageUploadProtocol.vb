Option Strict On

''' <summary>
''' How product images may be sent, as chosen by ProductImageUploadProtocolPolicy.
''' </summary>
Public Enum ProductImageUploadProtocol
    Blocked = 0
    AdvancedWhole = 1
End Enum
