' Overrides only six ProfessionalColorTable colors: tool strips shade from half-transparent Black
' through CadetBlue to CornflowerBlue, menu strips from Indigo to OrangeRed, and selected menu
' items begin in Lavender. Every other color keeps the base class value.
Imports System.Drawing
Imports System.Windows.Forms
Public Class clsDarkColorTable
    Inherits ProfessionalColorTable

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(128, Color.Black)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.CadetBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.CornflowerBlue
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.Indigo
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.OrangeRed
        End Get
    End Property

    ''' <summary>
    ''' Only the gradient begin is set, so the selected item's gradient end stays the base class
    ''' color.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.Lavender
        End Get
    End Property
End Class
