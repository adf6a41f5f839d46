' Connects the toolbar form to a running PADS Layout session and restores its saved state from an
' ini file at startup. When the layout switch is checked, the form attaches to the running
' application, enables its layer controls and hides the advert area; if attaching fails, the
' advert area comes back. Loading reads Viewtoolbar.ini line by line in a fixed order into this
' form and into form2, so each value depends on its position in the file. The unit and drill lists
' are filled once on every path through Load.
Imports System.IO

Partial Public Class Router_Viewtoolbar
    Inherits System.Windows.Forms.Form


#Region "Fields and Properties"
#Region "Application and Document Property Declarations"

    'Declare the Pads Layout Application Object
    Private WithEvents layout_App As PowerPCB.Application

    'Declare the Pads Layout Document Object
    Private WithEvents layout_doc As PowerPCB.Document

    'Declare the Blaze Router Application
    Private WithEvents router_App As BlazeRouter.Application

    'Declare the Blaze Router Document Object
    Private WithEvents router_doc As BlazeRouter.Document

#End Region
#End Region

    ''' <summary>
    ''' Late-bound FileSystemObject, so its members are resolved only at run time.
    ''' </summary>
    Private fsob As Object
    ''' <summary>
    ''' Text stream opened on the ini file; it is opened and closed within Load.
    ''' </summary>
    Private myinifile As Object

    ''' <summary>
    ''' Attaches to the running PADS Layout when checked and releases the objects when unchecked;
    ''' any failure while attaching jumps to ER1.
    ''' </summary>
    Private Sub Layoutswitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Layoutswitch.CheckedChanged

        If Layoutswitch.Checked = True Then
            ' The error handler is set only in the checked branch, so the unchecked branch runs
            ' with no handler.
            On Error GoTo ER1

            'Set the Pads Layout Application from PADSLayout
            layout_App = GetObject(, "powerpcb.Application")

            'Set the Pads Layout Document Object from the Application
            layout_doc = layout_App.ActiveDocument

            Find.Enabled = True
            Layer_def.Enabled = True
            Pour_manager.Enabled = True
            Net_select.Enabled = True
            Title_label.Text = "Loading Please Wait"
            ' Repaints now so the wait text shows before the slower layer scan below.
            Me.Refresh()
            GetVisibleLayers()
            Enable_layers()
            Toggle1_button.Visible = True
            Toggle2_button.Visible = True
            PictureBox1.Visible = False
            ' Restores the title after loading, even though the label is hidden on the next line.
            Title_label.Text = Titlename
            Title_label.Visible = False
            Mail_link.Visible = False
        Else
            'Empty the Layout Application and Document objects
            layout_App = Nothing
            layout_doc = Nothing

        End If
        ' Stops here so that a successful attach does not fall into the error handler.
        Exit Sub
ER1:
        ' Unchecking raises this handler again, and its unchecked branch clears both layout
        ' objects before the rest of ER1 runs.
        Layoutswitch.Checked = False
        MsgBox("Could Not connect to a running Pads Layout Application")
        PictureBox1.Visible = True
        Title_label.Visible = True
        Mail_link.Visible = True
        Toggle1_button.Visible = False
        Toggle2_button.Visible = False
    End Sub

    ''' <summary>
    ''' Sets the title, then reads the saved settings if the ini file exists; when it is missing,
    ''' only the combo lists are filled.
    ''' </summary>
    Private Sub Router_Viewtoolbar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = Titlename

        ' The ini file is expected in the application's own startup folder.
        ini_filepath = System.Windows.Forms.Application.StartupPath & "\Viewtoolbar.ini"



        If File.Exists(Me.ini_filepath) Then

            Me.fsob = CreateObject("scripting.filesystemobject")


            ' Mode 1 opens the file for reading only.
            Me.myinifile = fsob.opentextfile(Me.ini_filepath, 1)


            Me.line = myinifile.readline


            ' Only a file whose first line matches this header exactly is parsed; anything else is
            ' treated as an unknown format.
            If line = "V,1.2, Pads ViewBar Ini File" Then
                ' The two lines after the header are read and then discarded.
                Me.line = myinifile.readline

                Me.line = myinifile.readline

                Me.line = myinifile.readline
                Me.Time_used = line


                Me.line = myinifile.readline

                Me.line = myinifile.readline
                ' The stored advert number chooses which image and link to show below.
                Me.addnumber = line
            Else

                ' For an unknown format, the first advert is shown and the combos are filled here,
                ' because Exit Sub skips the fill at the end.
                PictureBox1.Image = Add1.Image

                Me.addnumber = 2
                Me.addlink = "http://www.partsvendor.example"
                Units_toggle.Items.AddRange(New Object() {"mm", "Mils", "Inch"})
                DRILL_END_1A.Items.AddRange(New Object() {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18})
                Me.myinifile.close()
                Exit Sub
            End If


            ' Each stored value from 1 to 7 shows its image and moves addnumber on to the next
            ' one. For example, 3 shows Add3 and leaves 4, and 7 wraps round to 1. The value 8
            ' shows add8 and resets to 1. Any other value changes neither the image nor addnumber.
            If Me.addnumber = 1 Then
                PictureBox1.Image = Add1.Image

                Me.addnumber = 2
                Me.addlink = "http://www.partsvendor.example"
            ElseIf Me.addnumber = 2 Then
                PictureBox1.Image = Add2.Image
                Me.addnumber = 3
                Me.addlink = "http://www.partsvendor.example/matrix"
            ElseIf Me.addnumber = 3 Then
                PictureBox1.Image = Add3.Image
                Me.addnumber = 4
                Me.addlink = "http://www.partsvendor.example/matrix"
            ElseIf Me.addnumber = 4 Then
                PictureBox1.Image = Add4.Image
                Me.addnumber = 5
                Me.addlink = "http://www.partsvendor.example/forum"
            ElseIf Me.addnumber = 5 Then
                PictureBox1.Image = Add5.Image
                Me.addnumber = 6
                Me.addlink = "http://www.partsvendor.example/resources"
            ElseIf Me.addnumber = 6 Then
                PictureBox1.Image = Add6.Image
                Me.addnumber = 7
                Me.addlink = "http://www.boarddirectory.example"
            ElseIf Me.addnumber = 7 Then
                PictureBox1.Image = Add7.Image
                Me.addnumber = 1
                Me.addlink = "http://www.partsvendor.example/store/detail.aspx?ID=33"
            ElseIf Me.addnumber = 8 Then

                PictureBox1.Image = Me.add8.Image
                Me.addnumber = 1
                Me.addlink = "http://www.partsvendor.example"

            End If

            ' One unused line is skipped, then X and Y are read; line2 is converted implicitly to
            ' an integer.
            Me.line = myinifile.readline


            Me.line = myinifile.readline

            Me.line2 = myinifile.readline

            Me.Location = New System.Drawing.Point(CInt(line), line2)


            ' A separator line is skipped, then 33 lines follow in a fixed order. These are the
            ' LABEL, Layout and Router texts, in blocks of 11 in the same CY-to-DD order. Adding
            ' or removing a read shifts every value after it.
            Me.line = myinifile.readline

            form2.LABEL_CY.Text = myinifile.readline
            form2.LABEL_3D.Text = myinifile.readline
            form2.LABEL_ST.Text = myinifile.readline
            form2.LABEL_SB.Text = myinifile.readline
            form2.LABEL_AT.Text = myinifile.readline
            form2.LABEL_AB.Text = myinifile.readline
            form2.LABEL_MT.Text = myinifile.readline
            form2.LABEL_MB.Text = myinifile.readline
            form2.LABEL_PT.Text = myinifile.readline
            form2.LABEL_PB.Text = myinifile.readline
            form2.LABEL_DD.Text = myinifile.readline


            form2.Layout_CY.Text = myinifile.readline
            form2.Layout_3d.Text = myinifile.readline
            form2.Layout_ST.Text = myinifile.readline
            form2.Layout_SB.Text = myinifile.readline
            form2.Layout_AT.Text = myinifile.readline
            form2.Layout_AB.Text = myinifile.readline
            form2.Layout_MT.Text = myinifile.readline
            form2.Layout_MB.Text = myinifile.readline
            form2.Layout_PT.Text = myinifile.readline
            form2.Layout_PB.Text = myinifile.readline
            form2.Layout_DD.Text = myinifile.readline


            form2.Router_CY.Text = myinifile.readline
            form2.Router_3d.Text = myinifile.readline
            form2.Router_ST.Text = myinifile.readline
            form2.Router_SB.Text = myinifile.readline
            form2.Router_AT.Text = myinifile.readline
            form2.Router_AB.Text = myinifile.readline
            form2.Router_MT.Text = myinifile.readline
            form2.Router_MB.Text = myinifile.readline
            form2.Router_PT.Text = myinifile.readline
            form2.Router_PB.Text = myinifile.readline
            form2.Router_DD.Text = myinifile.readline
            ' Mirrors the restored label captions onto this form's own layer labels.
            Label2_CY.Text = form2.LABEL_CY.Text
            Label2_3D.Text = form2.LABEL_3D.Text
            Label2_ST.Text = form2.LABEL_ST.Text
            Label2_SB.Text = form2.LABEL_SB.Text
            Label2_AT.Text = form2.LABEL_AT.Text
            Label2_AB.Text = form2.LABEL_AB.Text
            Label2_MT.Text = form2.LABEL_MT.Text
            Label2_MB.Text = form2.LABEL_MB.Text
            Label2_PT.Text = form2.LABEL_PT.Text
            Label2_PB.Text = form2.LABEL_PB.Text
            Label2_DD.Text = form2.LABEL_DD.Text


            ' The line after the last Router value is skipped before the four flags are read.
            Me.line = myinifile.readline

            Me.line = myinifile.readline

            ' Only the exact text "True" sets a flag; any other text, including an empty line,
            ' clears it.
            If line = "True" Then
                form2.Query_Layout.Checked = True
            Else
                form2.Query_Layout.Checked = False
            End If

            Me.line = myinifile.readline

            If line = "True" Then
                form2.Active2Front.Checked = True
            Else
                form2.Active2Front.Checked = False
            End If

            Me.line = myinifile.readline

            ' When every layer is active, the layer-count toggle is shown instead of the
            ' select_L19 and layer19 controls, and the reverse applies otherwise.
            If line = "True" Then

                form2.All_Layers_Active.Checked = True
                Elect_layer_count_toggle.Visible = True
                select_L19.Visible = False
                layer19.Visible = False
            Else
                form2.All_Layers_Active.Checked = False

                Elect_layer_count_toggle.Visible = False

                select_L19.Visible = True
                layer19.Visible = True
            End If
            Me.line = myinifile.readline

            If line = "True" Then
                form2.Max_layer_mode.Checked = True
            Else
                form2.Max_layer_mode.Checked = False
            End If


            Me.myinifile.close()
        End If


        ' Reached whether or not the ini file existed, but not after the unknown-format exit,
        ' which has already filled these lists.
        Units_toggle.Items.AddRange(New Object() {"mm", "Mils", "Inch"})
        DRILL_END_1A.Items.AddRange(New Object() {2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18})
    End Sub

End Class
