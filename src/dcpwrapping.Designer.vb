<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dcpwrapping
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmd_cancel As System.Windows.Forms.Button
    Friend WithEvents cmd_start As System.Windows.Forms.Button
    Friend WithEvents out_box As System.Windows.Forms.GroupBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents dcp_dst As System.Windows.Forms.TextBox
    Friend WithEvents Playlist_box As System.Windows.Forms.GroupBox
    Friend WithEvents film_bem As System.Windows.Forms.TextBox
    Friend WithEvents kind As System.Windows.Forms.ComboBox
    Friend WithEvents film_erst As System.Windows.Forms.TextBox
    Friend WithEvents film_name As System.Windows.Forms.TextBox
    Friend WithEvents mxf_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label_tonmxf As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents ton_src As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label_picmxf As System.Windows.Forms.Label
    Friend WithEvents pic_src As System.Windows.Forms.TextBox
    Friend WithEvents mxfcopy As System.Windows.Forms.CheckBox
    Friend WithEvents film3d As System.Windows.Forms.RadioButton
    Friend WithEvents film2d As System.Windows.Forms.RadioButton
    Friend WithEvents label_pic_start As System.Windows.Forms.Label
    Friend WithEvents snd_start As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_start As System.Windows.Forms.Label
    Friend WithEvents pic_start As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_duration As System.Windows.Forms.Label
    Friend WithEvents snd_duration As System.Windows.Forms.TextBox
    Friend WithEvents pic_duration As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration As System.Windows.Forms.Label
    Friend WithEvents Labelfps As System.Windows.Forms.Label
    Friend WithEvents framerate As System.Windows.Forms.ComboBox
    Friend WithEvents lb_ausg3 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg2 As System.Windows.Forms.Label
    Friend WithEvents lb_ausg1 As System.Windows.Forms.Label
    Friend WithEvents artfilm As System.Windows.Forms.Label
    Friend WithEvents ersteller As System.Windows.Forms.Label
    Friend WithEvents pkg_name As System.Windows.Forms.Label
    Friend WithEvents flm_name As System.Windows.Forms.Label
    Friend WithEvents Labelsubtitel As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents sub_src As System.Windows.Forms.TextBox
    Friend WithEvents tab1 As System.Windows.Forms.TabControl
    Friend WithEvents ReelTab1 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab2 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab3 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab4 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab5 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab6 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab7 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab8 As System.Windows.Forms.TabPage
    Friend WithEvents ReelTab9 As System.Windows.Forms.TabPage
    Friend WithEvents pic_src2 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel2 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents sub_src2 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src2 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf2 As System.Windows.Forms.Label
    Friend WithEvents snd_duration2 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start2 As System.Windows.Forms.Label
    Friend WithEvents pic_duration2 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration2 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start2 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration2 As System.Windows.Forms.Label
    Friend WithEvents snd_start2 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src3 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel3 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf3 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents sub_src3 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src3 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf3 As System.Windows.Forms.Label
    Friend WithEvents snd_duration3 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start3 As System.Windows.Forms.Label
    Friend WithEvents pic_duration3 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration3 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start3 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration3 As System.Windows.Forms.Label
    Friend WithEvents snd_start3 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src4 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel4 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf4 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents sub_src4 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src4 As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf4 As System.Windows.Forms.Label
    Friend WithEvents snd_duration4 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start4 As System.Windows.Forms.Label
    Friend WithEvents pic_duration4 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration4 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start4 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration4 As System.Windows.Forms.Label
    Friend WithEvents snd_start4 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src5 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel5 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf5 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents sub_src5 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src5 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf5 As System.Windows.Forms.Label
    Friend WithEvents snd_duration5 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start5 As System.Windows.Forms.Label
    Friend WithEvents pic_duration5 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration5 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start5 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration5 As System.Windows.Forms.Label
    Friend WithEvents snd_start5 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src6 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel6 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf6 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents sub_src6 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src6 As System.Windows.Forms.TextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf6 As System.Windows.Forms.Label
    Friend WithEvents snd_duration6 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start6 As System.Windows.Forms.Label
    Friend WithEvents pic_duration6 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start6 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration6 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start6 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration6 As System.Windows.Forms.Label
    Friend WithEvents snd_start6 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src7 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel7 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf7 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents sub_src7 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src7 As System.Windows.Forms.TextBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf7 As System.Windows.Forms.Label
    Friend WithEvents snd_duration7 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start7 As System.Windows.Forms.Label
    Friend WithEvents pic_duration7 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start7 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration7 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start7 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration7 As System.Windows.Forms.Label
    Friend WithEvents snd_start7 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src8 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel8 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf8 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents sub_src8 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src8 As System.Windows.Forms.TextBox
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf8 As System.Windows.Forms.Label
    Friend WithEvents snd_duration8 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start8 As System.Windows.Forms.Label
    Friend WithEvents pic_duration8 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start8 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration8 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start8 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration8 As System.Windows.Forms.Label
    Friend WithEvents snd_start8 As System.Windows.Forms.TextBox
    Friend WithEvents pic_src9 As System.Windows.Forms.TextBox
    Friend WithEvents Labelsubtitel9 As System.Windows.Forms.Label
    Friend WithEvents Label_picmxf9 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents sub_src9 As System.Windows.Forms.TextBox
    Friend WithEvents ton_src9 As System.Windows.Forms.TextBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label_tonmxf9 As System.Windows.Forms.Label
    Friend WithEvents snd_duration9 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start9 As System.Windows.Forms.Label
    Friend WithEvents pic_duration9 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start9 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration9 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start9 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration9 As System.Windows.Forms.Label
    Friend WithEvents snd_start9 As System.Windows.Forms.TextBox
    Friend WithEvents reel2aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel3aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel4aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel5aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel6aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel7aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel8aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents reel9aktiv As System.Windows.Forms.CheckBox
    Friend WithEvents mxfbox As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box2 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box3 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box4 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box5 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box6 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box7 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box8 As System.Windows.Forms.GroupBox
    Friend WithEvents mxf_box9 As System.Windows.Forms.GroupBox
End Class
