' Holds the form's shared fields: a yard-to-metre factor, setting and slope arrays, flags that
' start False, a gauging table and tape-line strings, plus the form's construction and disposal.
Imports System
Imports Microsoft.Win32
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public YardsToMetres As Single = 0.9144

    Dim StartUpFlag As Boolean = False

    ''' <summary>
    ''' VB bounds are upper indices, so each array has 101 elements, 0 to 100.
    ''' </summary>
    Dim SettingmmM(100) As Single, SettingmmY(100) As Single, SettingM(100) As Single, SettingY(100) As Single
    Dim SettingSlopemmM(8, 8) As Single, SettingSlopemmY(8, 8) As Single, SettingSlopeM(8, 8) As Single, SettingSlopeY(8, 8) As Single

    Dim SightTapeFlag As Boolean = False, LongSightSettingFlag As Boolean = False, KeyTagSightSettingFlag As Boolean = False
    Dim GaugingSightTapeFlag As Boolean = False, GaugingPicturesFlag As Boolean = False, SightSettingFlag As Boolean = False
    ''' <summary>
    ''' The bounds give 4 by 8 by 2 elements.
    ''' </summary>
    Dim Gauging(3, 7, 1) As Single
    Dim strSightTapeLine(4) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally disposes the base form even if component disposal throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
