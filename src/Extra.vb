''' <summary>
''' String fields start as Nothing until assigned.
''' </summary>
Public Structure FtCur
    Dim FtMode As String
    Dim FtFreq As String
End Structure
Public Structure FtMenu
    Dim Type As String
    Dim MenuItem As String
    Dim Description As String
    Dim AvailableValue As String
    Dim FactoryPreset As String
    Dim CatCmd As String
    ''' <summary>
    ''' A Byte, so this length can only range from 0 to 255.
    ''' </summary>
    Dim CatP2Len As Byte
End Structure

Public Structure SixtyChan
    Dim Frequency As String
    Dim Description As String
    Dim CatFreq As String
End Structure
