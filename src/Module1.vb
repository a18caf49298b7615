''' <summary>
''' Holds shared program-wide state as public fields that any code in the project can read or set.
''' </summary>
Module Module1
    Public LoadPic1 As String
    Public LoadPic2 As String
    Public LoadPic3 As String
    Public LoadPic4 As String
    Public LoadPic5 As String
    Public LoadPic6 As String
    Public BeforeLoad As String
    ''' <summary>
    ''' Starts at zero; a Byte holds only values from 0 to 255.
    ''' </summary>
    Public form1_deactive As Byte = 0
End Module
