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

''' <summary>
''' An on/off button: AutoCheck is off and its Click handler flips Checked itself, as on .NET.
''' Mono's RadioButton flips Checked before raising Click even with AutoCheck off, so the handler
''' would turn it straight back; flipping it once first leaves the handler the state it expects.
''' </summary>
Public Class ToggleRadioButton
    Inherits System.Windows.Forms.RadioButton

    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
        If Not AutoCheck AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then Checked = Not Checked
        MyBase.OnClick(e)
    End Sub
End Class
