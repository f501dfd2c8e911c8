Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mpeg2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds, as Friend WithEvents fields, the Windows Forms controls of the mpeg2 form for reel
    ''' 8's sound section and for all of reel 9. Reel 9 has a CheckBox reel9aktiv, a TabPage, a
    ''' picture part with source, start and duration TextBoxes, and a sound part with eight channel
    ''' TextBoxes plus eight Labels, eight PictureBoxes and eight Buttons. Because every field here
    ''' is WithEvents, a method declared with a Handles clause on one of them is attached when the
    ''' field is assigned a control and detached when it is reassigned.
    ''' </summary>
    Friend WithEvents Label_snd_start8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each PictureBox name is a channel TextBox name plus _chk, for example rbsr_src8 and
    ''' rbsr_src8_chk, so reel 8 has eight of each and renaming one side breaks that pairing.
    ''' </summary>
    Friend WithEvents rbsr_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lbsr_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents rsr_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lsr_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lfe_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents c_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents r_src8_chk As System.Windows.Forms.PictureBox
    Friend WithEvents l_src8_chk As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The t_ Labels follow their own naming, t_left8 against l_src8 and t_center8 against c_src8,
    ''' so no single string rule turns a Label name into its TextBox name.
    ''' </summary>
    Friend WithEvents t_rbsr8 As System.Windows.Forms.Label
    Friend WithEvents t_lbsr8 As System.Windows.Forms.Label
    Friend WithEvents t_rsr8 As System.Windows.Forms.Label
    Friend WithEvents t_lsr8 As System.Windows.Forms.Label
    Friend WithEvents t_lfe8 As System.Windows.Forms.Label
    Friend WithEvents t_center8 As System.Windows.Forms.Label
    Friend WithEvents t_right8 As System.Windows.Forms.Label
    Friend WithEvents t_left8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button numbers do not follow channel order: Button74 and Button75 are declared next to
    ''' rbsr_src8 and lbsr_src8, while Button76 to Button81 sit beside the other six TextBoxes, so a
    ''' button's number tells nothing about its channel.
    ''' </summary>
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents rbsr_src8 As System.Windows.Forms.TextBox
    Friend WithEvents lbsr_src8 As System.Windows.Forms.TextBox
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents rsr_src8 As System.Windows.Forms.TextBox
    Friend WithEvents lsr_src8 As System.Windows.Forms.TextBox
    Friend WithEvents lfe_src8 As System.Windows.Forms.TextBox
    Friend WithEvents c_src8 As System.Windows.Forms.TextBox
    Friend WithEvents r_src8 As System.Windows.Forms.TextBox
    Friend WithEvents l_src8 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Being WithEvents, this CheckBox's CheckedChanged or Click can be handled through a Handles
    ''' clause, and any such handler runs on the UI thread.
    ''' </summary>
    Friend WithEvents reel8aktiv As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The reel 9 fields that follow fall into two groups by prefix: pic_ ones after Bild_box9 and
    ''' snd_ and channel ones after Ton_box9.
    ''' </summary>
    Friend WithEvents ReelTab9 As System.Windows.Forms.TabPage
    Friend WithEvents Bild_box9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Both are plain TextBoxes, so their content arrives as a String and any numeric use must
    ''' parse it and cope with empty or non-numeric text.
    ''' </summary>
    Friend WithEvents pic_duration9 As System.Windows.Forms.TextBox
    Friend WithEvents pic_start9 As System.Windows.Forms.TextBox
    Friend WithEvents label_pic_start9 As System.Windows.Forms.Label
    Friend WithEvents label_pic_duration9 As System.Windows.Forms.Label
    Friend WithEvents pic_src9_chk As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Button83 is the only Button declared in reel 9's picture part, next to pic_file9 and
    ''' pic_src9.
    ''' </summary>
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents pic_file9 As System.Windows.Forms.Label
    Friend WithEvents pic_src9 As System.Windows.Forms.TextBox
    Friend WithEvents Ton_box9 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' As with the picture part, snd_duration9 and snd_start9 hold free text, not numbers, until
    ''' some code parses them.
    ''' </summary>
    Friend WithEvents snd_duration9 As System.Windows.Forms.TextBox
    Friend WithEvents snd_start9 As System.Windows.Forms.TextBox
    Friend WithEvents Label_snd_duration9 As System.Windows.Forms.Label
    Friend WithEvents Label_snd_start9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Reel 9 repeats reel 8's _chk pattern one for one, so any change to the channel set has to be
    ''' made for both reels to keep them in step.
    ''' </summary>
    Friend WithEvents rbsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lbsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents rsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lsr_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents lfe_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents c_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents r_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents l_src9_chk As System.Windows.Forms.PictureBox
    Friend WithEvents t_rbsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lbsr9 As System.Windows.Forms.Label
    Friend WithEvents t_rsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lsr9 As System.Windows.Forms.Label
    Friend WithEvents t_lfe9 As System.Windows.Forms.Label
    Friend WithEvents t_center9 As System.Windows.Forms.Label
    Friend WithEvents t_right9 As System.Windows.Forms.Label
    Friend WithEvents t_left9 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button84 and Button85 again sit next to rbsr_src9 and lbsr_src9, and Button86 to Button91
    ''' next to the other six, the same split as in reel 8.
    ''' </summary>
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents rbsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lbsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents rsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lsr_src9 As System.Windows.Forms.TextBox
    Friend WithEvents lfe_src9 As System.Windows.Forms.TextBox
    Friend WithEvents c_src9 As System.Windows.Forms.TextBox
    Friend WithEvents r_src9 As System.Windows.Forms.TextBox
    Friend WithEvents l_src9 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' reel9aktiv belongs to the highest reel here, matching the upper bound 9 of roffset; since
    ''' Visual Basic array bounds are inclusive, roffset also has an index 0 that no reel uses.
    ''' </summary>
    Friend WithEvents reel9aktiv As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declared once for the whole form; no reel has an atmos checkbox of its own.
    ''' </summary>
    Friend WithEvents atmos_active As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes this a Private field that stays Nothing until a Thread is assigned,
    ''' so Join, IsAlive or Abort calls on it must check for Nothing first. Windows Forms controls
    ''' may only be changed on the thread that created them, so code running on this thread has to
    ''' reach the form's controls through Invoke or BeginInvoke.
    ''' </summary>
    Dim maincontrol As Thread
    ''' <summary>
    ''' One slot per channel identifier 1 to 72 (getchannelid), as in the film forms.
    ''' </summary>
    Dim chanlist(72) As Integer
    ''' <summary>
    ''' One flag per reel 1 to 9, as in the film forms.
    ''' </summary>
    Dim roffset(9) As Boolean
End Class
