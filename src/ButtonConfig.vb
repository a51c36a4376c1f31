Namespace LandeVel
''' <summary>
''' The configuration of one programmable button, as BtnStruct holds it, SaveFile writes it and
''' SendBtn packs it.
''' </summary>
Public Structure ButtonConfig
    Dim BtnID As SByte
    Dim BtnActionType As SByte
    Dim BtnActionTimerVal As Integer
    Dim DualDelayValue As SByte
    Dim WigWagValue As SByte
    Dim SirenaudioValue As SByte
    Dim Sirenspk1Value As SByte
    Dim Sirenspk2Value As SByte
    Dim APorts() As Boolean
    Dim ABtns() As Boolean
    Dim DBtns() As Boolean
    Dim LightbarOptions() As Boolean

    ''' <summary>
    ''' Gives the slot its defaults: every value 0 and every flag off, in new arrays.
    ''' </summary>
    Public Sub Initialize()
        BtnID = 0
        BtnActionType = 0
        BtnActionTimerVal = 0
        DualDelayValue = 0
        WigWagValue = 0
        SirenaudioValue = 0
        Sirenspk1Value = 0
        Sirenspk2Value = 0
        ReDim APorts(19)
        ReDim ABtns(17)
        ReDim DBtns(17)
        ReDim LightbarOptions(29)
    End Sub
End Structure
End Namespace
