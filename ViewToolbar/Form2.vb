' Fills the form's three columns of per-item fields (labels, layout numbers, router names) with
' fixed defaults when Button1 is clicked, choosing the layout numbers from the Max_layer_mode
' check box's state at click time.
Partial Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Overwrites anything typed into every label, layout and router field, so edits are lost; the
    ''' same eleven two-letter codes key each row across all three columns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LABEL_CY.Text = "CY"
        LABEL_3D.Text = "3d"
        LABEL_ST.Text = "ST"
        LABEL_SB.Text = "SB"
        LABEL_AT.Text = "AT"
        LABEL_AB.Text = "AB"
        LABEL_MT.Text = "MT"
        LABEL_MB.Text = "MB"
        LABEL_PT.Text = "PT"
        LABEL_PB.Text = "PB"
        LABEL_DD.Text = "DD"
        ' The checked branch adds 100 to each layout default, e.g. CY goes from 20 to 120 and DD
        ' from 24 to 124; toggling the check box alone changes nothing until Button1 is clicked
        ' again.
        If Max_layer_mode.Checked = False Then
            Layout_CY.Text = "20"
            Layout_3d.Text = "25"
            Layout_ST.Text = "26"
            Layout_SB.Text = "29"
            Layout_AT.Text = "27"
            Layout_AB.Text = "30"
            Layout_MT.Text = "21"
            Layout_MB.Text = "28"
            Layout_PT.Text = "23"
            Layout_PB.Text = "22"
            Layout_DD.Text = "24"
        Else
            Layout_CY.Text = "120"
            Layout_3d.Text = "125"
            Layout_ST.Text = "126"
            Layout_SB.Text = "129"
            Layout_AT.Text = "127"
            Layout_AB.Text = "130"
            Layout_MT.Text = "121"
            Layout_MB.Text = "128"
            Layout_PT.Text = "123"
            Layout_PB.Text = "122"
            Layout_DD.Text = "124"
        End If
        ' Router names do not depend on Max_layer_mode, so both branches end with the same values.
        Router_CY.Text = "Layer_20"
        Router_3d.Text = "Layer_25"
        Router_ST.Text = "Silkscreen Top"
        Router_SB.Text = "Silkscreen Bottom"
        Router_AT.Text = "Assembly Drawing Top"
        Router_AB.Text = "Assembly Drawing Bottom"
        Router_MT.Text = "Solder Mask Top"
        Router_MB.Text = "Solder Mask Bottom"
        Router_PT.Text = "Paste Mask Top"
        Router_PB.Text = "Paste Mask bottom"
        Router_DD.Text = "Drill drawing"
    End Sub

    Private Sub Max_layer_mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Max_layer_mode.CheckedChanged
    End Sub

    Private Sub All_Layers_Active_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles All_Layers_Active.CheckedChanged
    End Sub
End Class
