' Fixed palette read by the theming code: base colors for buttons, surfaces, text and borders,
' plus hover and pressed shades for the two button styles.
Imports System.Drawing

Public Module ColorConstants
    ''' <summary>
    ''' PrimaryButton and Accent hold the same orange but are separate fields, so changing one
    ''' leaves the other as it is.
    ''' </summary>
    Public ReadOnly PrimaryButton As Color = Color.FromArgb(255, 165, 0) ' Orange
    Public ReadOnly SecondaryButton As Color = Color.FromArgb(64, 64, 64) ' Grau
    Public ReadOnly Background As Color = Color.FromArgb(240, 240, 240) ' Hellgrau
    Public ReadOnly Header As Color = Color.FromArgb(0, 0, 0) ' Schwarz
    Public ReadOnly Text As Color = Color.FromArgb(255, 255, 255) ' Weiß
    Public ReadOnly Highlight As Color = Color.FromArgb(211, 211, 211) ' Hellgrau
    Public ReadOnly Accent As Color = Color.FromArgb(255, 165, 0) ' Orange
    Public ReadOnly Disabled As Color = Color.FromArgb(176, 176, 176) ' Disabled
    Public ReadOnly Border As Color = Color.FromArgb(128, 128, 128) ' Grau

    ' State colors
    Public ReadOnly PrimaryButtonHover As Color = Color.FromArgb(255, 185, 50) ' Hellorange
    Public ReadOnly SecondaryButtonHover As Color = Color.FromArgb(90, 90, 90) ' Dunkelgrau
    ''' <summary>
    ''' Selected shades show while a mouse button is held down on a button, and hover shades show
    ''' while the pointer is over it.
    ''' </summary>
    Public ReadOnly PrimaryButtonSelected As Color = Color.FromArgb(200, 120, 0) ' Dunkelorange
    Public ReadOnly SecondaryButtonSelected As Color = Color.FromArgb(40, 40, 40) ' Dunkelgrau
End Module
