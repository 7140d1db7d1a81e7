' Settings form whose fields are the controls it shows: radio buttons grouped in boxes, numeric
' up-down boxes, a menu strip and a tool strip with two buttons. Construction only calls
' InitializeComponent. Dispose releases the components container before handing off to the base
' Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Reglages
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events with Handles clauses.
    ''' Friend lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents RdButton_3x7_A4 As RadioButton
    Friend WithEvents RdButton_2x6_A4 As RadioButton
    Friend WithEvents RdButton_5x13_A4 As RadioButton
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents RdButton_3x4_A5 As RadioButton
    Friend WithEvents Label24 As Label
    Friend WithEvents RdButton_3x9_A4 As RadioButton
    Friend WithEvents Button5 As Button
    Friend WithEvents NumericDecalVertical As NumericUpDown
    Friend WithEvents NumericDecalHorizontal As NumericUpDown
    Friend WithEvents NumericEspaceVertical As NumericUpDown
    Friend WithEvents NumericEspaceTitre As NumericUpDown
    Friend WithEvents NumericComment As NumericUpDown
    Friend WithEvents RdButton_Rouleau As RadioButton
    Friend WithEvents RBcm As RadioButton
    Friend WithEvents RbInches As RadioButton
    Friend WithEvents RdButton_5x10_US As RadioButton
    Friend WithEvents GroupBoxEntete As GroupBox
    Friend WithEvents RadioButtonUS_Letter As RadioButton
    Friend WithEvents RadioButtonA5 As RadioButton
    Friend WithEvents RadioButtonA4 As RadioButton
    Friend WithEvents RdButton_3x10_US As RadioButton
    Friend WithEvents GroupBoxA4 As GroupBox
    Friend WithEvents GroupBox_Rol As GroupBox
    Friend WithEvents NumericLargeurEtiquette As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents NumericHauteurEtiquette As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents GroupBoxUS_Letter As GroupBox
    Friend WithEvents GroupBoxA5 As GroupBox
    Friend WithEvents RdButton_4x8_US As RadioButton
    Friend WithEvents RdButton_2x5_US As RadioButton
    Friend WithEvents Label27 As Label
    Friend WithEvents NbEtiquettesRouleau As NumericUpDown
    Friend WithEvents Label28 As Label

    Private DEMARRAGE As Boolean = False

    ''' <summary>
    ''' Any setting of control values has to come after InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Form disposal run even if disposing the container throws.
        ' components is checked for Nothing before use. When disposing is False, as on the
        ' finalizer path, the managed container is left alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
