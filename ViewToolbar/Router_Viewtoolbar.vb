' Defines the main window of a Windows Forms toolbar program: the shared Main starts the message
' loop on a new instance, and the constructor builds the controls through InitializeComponent. The
' buttons, check boxes, radio buttons, panels and menu are WithEvents fields, so handlers
' elsewhere in the class can attach to them through Handles clauses. The private fields below hold
' state shared among those handlers, such as layer counters, click tracking, text and path
' strings, and a second form created along with this one.
Option Explicit On

Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' STAThread puts the UI thread in a single-threaded apartment, which Windows Forms needs for
    ''' COM-based features such as the clipboard and drag and drop.
    ''' </summary>
    <STAThread()> _
    Shared Sub Main()
        ' Run blocks until this form closes, so the program ends when this window does.
        System.Windows.Forms.Application.Run(New Router_Viewtoolbar())
    End Sub

    Public Sub New()
        ' In VB, field initializers such as the Form2 instance run right after this call and
        ' before InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when reached from the finalizer, where managed objects must not be
        ' touched, and components stays Nothing when the form holds no container-tracked
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases so the window handle is still released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves its Handles-clause handlers to that
    ''' control.
    ''' </summary>
    Friend WithEvents select_L9 As System.Windows.Forms.Button
    Friend WithEvents select_L10 As System.Windows.Forms.Button
    Friend WithEvents select_L11 As System.Windows.Forms.Button
    Friend WithEvents select_L12 As System.Windows.Forms.Button
    Friend WithEvents select_L13 As System.Windows.Forms.Button
    Friend WithEvents select_L14 As System.Windows.Forms.Button
    Friend WithEvents select_L15 As System.Windows.Forms.Button
    Friend WithEvents select_L16 As System.Windows.Forms.Button
    Friend WithEvents select_L17 As System.Windows.Forms.Button
    Friend WithEvents select_L18 As Button
    Friend WithEvents select_L4 As Button
    Friend WithEvents select_L3 As Button
    Friend WithEvents select_L2 As Button
    Friend WithEvents select_L1 As Button
    Friend WithEvents Mail_link As LinkLabel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents checkAB As CheckBox
    Friend WithEvents checkSB As CheckBox
    Friend WithEvents checkMB As CheckBox
    Friend WithEvents checkAT As CheckBox
    Friend WithEvents checkST As CheckBox
    Friend WithEvents check3d As CheckBox
    Friend WithEvents checkDD As CheckBox
    Friend WithEvents checkPT As CheckBox
    Friend WithEvents checkPB As CheckBox
    Friend WithEvents checkMT As CheckBox
    Friend WithEvents checkCY As CheckBox
    Friend WithEvents layer4 As CheckBox
    Friend WithEvents Routerswitch As RadioButton
    Friend WithEvents Layoutswitch As RadioButton
    Friend WithEvents Custom_D As Button
    Friend WithEvents Custom_C As Button
    Friend WithEvents Custom_B As Button
    Friend WithEvents Custom_A As Button
    Friend WithEvents NOswitch As RadioButton
    Friend WithEvents yesswitch As RadioButton
    Friend WithEvents Nonebutton As Button
    Friend WithEvents Allbutton As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents MainMenu1 As MainMenu
    Friend WithEvents Layer3 As CheckBox
    Friend WithEvents Layer2 As CheckBox
    Friend WithEvents Layer6 As CheckBox

    Friend WithEvents Layer9 As CheckBox

    Friend WithEvents Layer14 As CheckBox
    Friend WithEvents Layer1 As CheckBox
    Friend WithEvents Layer15 As CheckBox
    Friend WithEvents Layer16 As CheckBox

    Friend WithEvents Layer13 As CheckBox
    Friend WithEvents Layer17 As CheckBox
    Friend WithEvents Layer18 As CheckBox
    Friend WithEvents Layer5 As CheckBox
    Friend WithEvents Layer12 As CheckBox
    Friend WithEvents Layer7 As CheckBox

    Friend WithEvents Layer8 As CheckBox

    Friend WithEvents Layer10 As CheckBox
    Friend WithEvents Layer11 As CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    Dim Titlename As String = "ZENVEREX Toolbar V1.3"
    Private layer_count As Single
    Private layernames() As String
    Private layer_clicked As Single
    Private last_layer_clicked As Single
    Private disable_button_change As Boolean = False
    Private ini_filepath As String
    ''' <summary>
    ''' Declared without a type, so these fields are late-bound Object values, as are the fanout and
    ''' drill fields.
    ''' </summary>
    Private myasciifile
    Private line As String
    ''' <summary>
    ''' One Form2 is created for every toolbar instance at construction, not when first needed.
    ''' </summary>
    Dim form2 As New Form2
    Private line2 As Integer
    Private addnumber As Single = 1
    Private addlink As String
    Dim Time_used As String = "0"
    Dim PanelShown As Single = 0
    Dim toggle_1_18 As Boolean = False

    Private fanout_offset_1X
    Private fanout_offset_1Y
    Private DRILL_END
    Private ARRAY_Pinstep() As String
    Private pinstepcount As Integer

    Private datalink As String

End Class
