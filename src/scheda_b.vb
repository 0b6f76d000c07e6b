' Declares the designer half of a Windows Forms form, with its controls, its constructor and its
' cleanup, plus a few public fields that other code can read and write. The constructor builds the
' controls through InitializeComponent, and Dispose later releases them together with the
' components container. The controls are declared as WithEvents fields, so handlers bound with
' Handles clauses follow whichever control instance is assigned to each field. The layout is a
' TabControl with four tab pages holding group boxes, radio buttons, check boxes, text boxes,
' combo boxes, a date picker, picture boxes and buttons.
Imports System.Data.OleDb
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.html.simpleparser

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class scheda_b
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every control field below is
    ''' Nothing and any access to it raises a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws, so the window handle and child controls are released anyway.
        Try
            ' Owned components are released only on an explicit Dispose (disposing True), not on
            ' the finalizer path, and the Nothing check covers a form whose designer created no
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose tears down the window handle and disposes the child controls
            ' in its Controls collection.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being Friend, these fields can be reached and replaced from any code in the same assembly,
    ''' and because they are WithEvents, assigning a new control moves the Handles-bound handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A radio button only excludes the other radio buttons that share its parent container, so the
    ''' group box or panel each button sits in decides which of them switch each other off.
    ''' </summary>
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton30 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton31 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton32 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton33 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton34 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton35 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton36 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton37 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton38 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton39 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton40 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton41 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton42 As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike the radio buttons, these check boxes do not affect each other, so any combination of
    ''' them, including none at all, can be checked.
    ''' </summary>
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents LBLcodice As System.Windows.Forms.Label
    Friend WithEvents TXBcodice As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The status strip holds two ToolStripStatusLabel items, which are components of the strip
    ''' rather than controls of the form.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TLSnomeutente As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TBRcontrib As System.Windows.Forms.TabPage
    Friend WithEvents GRBcontributo As System.Windows.Forms.GroupBox
    Friend WithEvents TXBcontributo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BTTindietro3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BTTannulla As System.Windows.Forms.Button
    Friend WithEvents BTTstampa As System.Windows.Forms.Button
    Friend WithEvents BTTsalva As System.Windows.Forms.Button
    Friend WithEvents TBRdich As System.Windows.Forms.TabPage
    Friend WithEvents BTTindietro2 As System.Windows.Forms.Button
    Friend WithEvents BTTavanti3 As System.Windows.Forms.Button
    Friend WithEvents TBRchiede As System.Windows.Forms.TabPage
    Friend WithEvents BTTindietro As System.Windows.Forms.Button
    Friend WithEvents BTTavanti2 As System.Windows.Forms.Button
    Friend WithEvents GRBubicaz As System.Windows.Forms.GroupBox
    Friend WithEvents TXBcivico As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TXBviapiazza As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TXBfrazione As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GRBinterv As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two radio buttons, like RBTdemo, exclude each other only if they share the same parent
    ''' container, and when they do, exactly one of them can be checked once either has been
    ''' selected.
    ''' </summary>
    Friend WithEvents RBTmigl As System.Windows.Forms.RadioButton
    Friend WithEvents RBTraff As System.Windows.Forms.RadioButton
    Friend WithEvents TBRdat As System.Windows.Forms.TabPage
    Friend WithEvents BTTavanti As System.Windows.Forms.Button
    Friend WithEvents GRBdatigen As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TXBaccg As System.Windows.Forms.TextBox
    Friend WithEvents TXBclass2 As System.Windows.Forms.TextBox
    Friend WithEvents LBLdeclass As System.Windows.Forms.Label
    Friend WithEvents TXBclass1 As System.Windows.Forms.TextBox
    Friend WithEvents LBLclass As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value always holds a date, so reading it gives a date even if the user
    ''' never touched the control.
    ''' </summary>
    Friend WithEvents DTPin As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The three combo boxes each keep their own item list, so filling or filtering one leaves the
    ''' others as they are.
    ''' </summary>
    Friend WithEvents CMBcomune As System.Windows.Forms.ComboBox
    Friend WithEvents CMBprovincia As System.Windows.Forms.ComboBox
    Friend WithEvents CMBregione As System.Windows.Forms.ComboBox
    Friend WithEvents LBLcom As System.Windows.Forms.Label
    Friend WithEvents LBLprov As System.Windows.Forms.Label
    Friend WithEvents LBLreg As System.Windows.Forms.Label
    Friend WithEvents GRBdatiper As System.Windows.Forms.GroupBox
    Friend WithEvents PCBko As System.Windows.Forms.PictureBox
    Friend WithEvents PCBok As System.Windows.Forms.PictureBox
    Friend WithEvents TXBcf As System.Windows.Forms.TextBox
    Friend WithEvents LBLcf As System.Windows.Forms.Label
    Friend WithEvents TXBcognome As System.Windows.Forms.TextBox
    Friend WithEvents TXBnome As System.Windows.Forms.TextBox
    Friend WithEvents LBLcognome As System.Windows.Forms.Label
    Friend WithEvents LBLnome As System.Windows.Forms.Label
    ''' <summary>
    ''' The tab control holds the four TabPage fields declared in this class, and a control on a
    ''' page that isn't selected still keeps its value.
    ''' </summary>
    Friend WithEvents TBCdatigenerali As System.Windows.Forms.TabControl
    Friend WithEvents Pm1 As System.Windows.Forms.Panel
    Friend WithEvents RBTdemo As System.Windows.Forms.RadioButton
    Friend WithEvents GRBdenom As System.Windows.Forms.GroupBox
    Friend WithEvents TXBdestin As System.Windows.Forms.TextBox
    Friend WithEvents TXBdenom As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TXBqualità As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GRBdichiara_1 As System.Windows.Forms.GroupBox
    Friend WithEvents GRBdichiara_2 As System.Windows.Forms.GroupBox
    Friend WithEvents TXBsuperficie As System.Windows.Forms.TextBox
    Friend WithEvents TXBvolume As System.Windows.Forms.TextBox
    Friend WithEvents TXBindice As System.Windows.Forms.TextBox
    Friend WithEvents IPB_2 As System.Windows.Forms.PictureBox
    Friend WithEvents IPB_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CKBallegati As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXBimporto As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXBcofinanz As System.Windows.Forms.TextBox
    Friend WithEvents IPB_4 As System.Windows.Forms.PictureBox
    Friend WithEvents IPB_5 As System.Windows.Forms.PictureBox
    Friend WithEvents IPB_6 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The nine CKBdich check boxes are declared out of numeric order, and code that walks them
    ''' should go by name or by field rather than by declaration order.
    ''' </summary>
    Friend WithEvents CKBdich_8 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_7 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_6 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_5 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_3 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_4 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_2 As System.Windows.Forms.CheckBox
    Friend WithEvents CKBdich_1 As System.Windows.Forms.CheckBox
    Friend WithEvents TXBpercofinan As System.Windows.Forms.TextBox
    Friend WithEvents CKBdich_9 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GRBcoordin As System.Windows.Forms.GroupBox
    Friend WithEvents TXBfuso As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXBn As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXBe As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

    ''' <summary>
    ''' These public fields have no initializer, so the String fields start as Nothing rather than
    ''' an empty string and the numeric fields start at 0.
    ''' </summary>
    Public sfilestr As String
    Public intervento As String
    ''' <summary>
    ''' In Visual Basic the number in the declaration is the upper bound, so Fact(3) holds four
    ''' Doubles, indices 0 to 3, and all of them start at 0.0.
    ''' </summary>
    Public Fact(3) As Double
    ''' <summary>
    ''' Likewise costo(2) holds three Integers, indices 0 to 2, so a loop over it should run from 0
    ''' To costo.Length - 1, which here is 0 To 2.
    ''' </summary>
    Public costo(2) As Integer
    Public alfa As Double
    ''' <summary>
    ''' Being a Double, numeroprogr stores whole numbers exactly only up to 2^53, and it must be
    ''' converted explicitly wherever an Integer is needed under Option Strict.
    ''' </summary>
    Public numeroprogr As Double
    Public scelta As String
End Class
