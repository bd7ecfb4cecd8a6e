' Declares the main form's input controls (combo boxes, a checkbox, menu items), the physical and
' unit-conversion constants, and the form-level fields that hold the form's working values.
Imports System.Math
Imports System.Drawing.Printing


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers on this form attach to these controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents cmbEyeSightmm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEyeArrowmm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbShortDistance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLongDistance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSlope As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSightDiam As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGauging As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFaceSize As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRingsvisible As System.Windows.Forms.ComboBox
    Friend WithEvents NarrowSightTapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbxAddInfoToTape As System.Windows.Forms.CheckBox
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Const Gravity As Single = 9.81
    ''' <summary>
    ''' Grains per gram, so multiplying a mass in grams gives grains, e.g. 1.62 g × 15.432359 ≈ 25.0
    ''' grains.
    ''' </summary>
    Public Const GrainGram As Single = 15.432359
    ''' <summary>
    ''' Inches per millimetre (1/25.4), e.g. 25.4 mm × 0.03937008 ≈ 1.0 in.
    ''' </summary>
    Public Const mmInch As Single = 0.03937008
    ''' <summary>
    ''' VB names are case-insensitive and class members take precedence over imports, so an
    ''' unqualified PI in this class means this Single rather than Math.PI.
    ''' </summary>
    Public Const Pi As Single = 3.1415927
    Public Const PoundsNewton As Single = 4.44898

    'Variables dimensioned here..

    Dim SightGap As Single
    Dim CalcSightGap As Single
    Dim EyeSight As Single
    Dim EyeArrow As Single
    Dim ThreadsPerInch As Single
    Dim ElevationShort As Single
    Dim ElevationLong As Single
    Dim DispVertical As Single
    Dim ArrowVelocity As Single
    Dim ShortDist As Single
    Dim LongDist As Single
    Dim ArrowMass As Single
    Dim Drag As Single
    Dim DistMult As Single
    Dim LeftMarginDiff As Integer
    Dim TopMarginDiff As Integer

    Dim NarrowSightTapeFlag As Boolean
    Dim SightTapeTextLines As Integer
End Class
