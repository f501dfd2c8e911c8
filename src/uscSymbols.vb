''' <summary>
''' A user control that draws a rectangle, square, ellipse or a diagonal line in a chosen colour and
''' thickness. The designer-visible properties store their value and call Refresh, which raises
''' Paint. On each paint, CheckMyArt resets the control's Region, clipping the window to an inset
''' ellipse for Kreis or to the full rectangle for the other shapes. Paint then draws the outline or
''' the line with a temporary pen. SizeChanged keeps Quadrat square and restores any locked height
''' or width.
''' </summary>
Public Class uscSymbols
    Public Enum FormArtEnum
        <System.ComponentModel.Description("Control wird als Rechteck dargestellt(als Linie nutzbar!)")> _
        Rechteck
        <System.ComponentModel.Description("Stellt einen Kreis/Elipse dar")> _
        Kreis
        <System.ComponentModel.Description("Das Control ist IMMMER Quadratisch")> _
        Quadrat
        <System.ComponentModel.Description("links oben nach rechts unten")> _
        LinksOben_RechtsUnten
        <System.ComponentModel.Description("rechts oben nach links unten")> _
        RechtsOben_LinksUnten
    End Enum
    Private _FormArt As FormArtEnum = FormArtEnum.Rechteck
    Private _LockHeight As Integer
    Private _SizeHeightLock As Boolean = False
    Private _LockWidth As Integer
    Private _SizeWidthLock As Boolean = False
    Private _RandSichtbar As Boolean = False
    Private _RandDicke As Integer = 0
    Private _RandFarbe As Color = Color.White
    Private _Qualitaet As System.Drawing.Drawing2D.SmoothingMode = Drawing2D.SmoothingMode.Default

    Private Sub uscSymbols_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    <System.ComponentModel.Description("Die Darstellungsart")> _
    Property FormArt() As FormArtEnum
        Get
            Return _FormArt
        End Get
        Set(ByVal value As FormArtEnum)
            ' Leaving Kreis resets the clipping region to the full rectangle straight away, so the
            ' old ellipse no longer cuts off the new shape. Paint repeats this on its next pass.
            If _FormArt = FormArtEnum.Kreis Then
                If Not value = _FormArt Then
                    CheckMyArt(value)
                End If
            End If
            _FormArt = value
            '=== IMMER Rand Sichtbar bei Linien
            If value > FormArtEnum.Quadrat Then _RandSichtbar = True
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Sperrt die aktuelle Höhe")> _
    Property SizeHeightLock() As Boolean
        Get
            Return _SizeHeightLock
        End Get
        Set(ByVal value As Boolean)
            _SizeHeightLock = value
            ' The current Height is captured whenever this is assigned, even when the lock is
            ' turned off. SizeChanged restores this value while the lock is on.
            _LockHeight = Height
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Sperrt die aktuelle Breite")> _
    Property SizeWidthLock() As Boolean
        Get
            Return _SizeWidthLock
        End Get
        Set(ByVal value As Boolean)
            _SizeWidthLock = value
            ' The current Width is captured whenever this is assigned. SizeChanged restores it
            ' while the lock is on.
            _LockWidth = Width
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Rand Darstellen")> _
    Property RandSichtbar() As Boolean
        Get
            Return _RandSichtbar
        End Get
        Set(ByVal value As Boolean)
            _RandSichtbar = value
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Randdicke in Pixeln. Kann nicht kleiner 0 sein!")> _
    Property RandDicke() As Integer
        Get
            Return _RandDicke
        End Get
        Set(ByVal value As Integer)
            ' A negative thickness is ignored and the previous value stays. The control still
            ' repaints.
            If value >= 0 Then
                _RandDicke = value
            End If
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Randfarbe")> _
    Property RandFarbe() As Color
        Get
            Return _RandFarbe
        End Get
        Set(ByVal value As Color)
            _RandFarbe = value
            Refresh()
        End Set
    End Property

    <System.ComponentModel.Description("Qualität des Objekts (zur zeit nur mit Effekt auf den Rand)")> _
    Property Qualitaet() As System.Drawing.Drawing2D.SmoothingMode
        Get
            Return _Qualitaet
        End Get
        Set(ByVal value As System.Drawing.Drawing2D.SmoothingMode)
            _Qualitaet = value
            Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Reclips the control window to the shape. Only Kreis gets an ellipse, and every other style
    ''' gets the whole client rectangle.
    ''' </summary>
    Private Sub CheckMyArt(ByVal myart As FormArtEnum)
        '====================================
        '==== die RECT Region berechnen =====
        '====================================
        Dim GP As System.Drawing.Drawing2D.GraphicsPath
        Dim RECT As System.Drawing.Rectangle
        Select Case myart
            Case FormArtEnum.Kreis
                GP = New System.Drawing.Drawing2D.GraphicsPath
                ' The ellipse is inset 2 pixels on each side. A 100x60 control gets an ellipse at
                ' (2,2) sized 95x55, which matches the outline Paint draws.
                GP.AddEllipse(2, 2, Me.Width - 5, Me.Height - 5)
                ' The GraphicsPath can be disposed right after this, because the region is built
                ' from it here.
                Me.Region = New Region(GP)
                GP.Dispose()
            Case Else
                GP = New System.Drawing.Drawing2D.GraphicsPath
                RECT = New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)
                GP.AddRectangle(RECT)
                Me.Region = New Region(GP)
                GP.Dispose()
        End Select

    End Sub

    Private Sub uscSymbols_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.SmoothingMode = _Qualitaet


        ' The region is recomputed on every paint, so after a resize the clip follows the new
        ' Width and Height.
        CheckMyArt(_FormArt)
        '=====================================================
        '==== der Benutzer hat das Control GENAU angepasst ===
        '=====================================================
        Select Case _FormArt
            Case FormArtEnum.Kreis
                If RandSichtbar Then
                    Dim KreisSymbol As System.Drawing.Pen = New Pen(_RandFarbe, _RandDicke)
                    Dim Breit As System.Drawing.Rectangle = New System.Drawing.Rectangle(2, 2, Width - 5, Height - 5)
                    e.Graphics.DrawEllipse(KreisSymbol, Breit)
                    KreisSymbol.Dispose()
                End If
            Case FormArtEnum.Rechteck, FormArtEnum.Quadrat
                If RandSichtbar Then
                    Dim RechtEck As System.Drawing.Pen = New Pen(_RandFarbe, _RandDicke)
                    ' The size is reduced by one pixel so the right and bottom edges of the
                    ' outline fall inside the client area.
                    Dim Breit As System.Drawing.Rectangle = New System.Drawing.Rectangle(0, 0, Width - 1, Height - 1)
                    e.Graphics.DrawRectangle(RechtEck, Breit)
                    RechtEck.Dispose()
                End If
            Case FormArtEnum.LinksOben_RechtsUnten
                Dim MeinStrich As New System.Drawing.Pen(_RandFarbe, _RandDicke)
                ' The diagonal style is drawn whatever RandSichtbar says. It runs from the
                ' top-left corner to the bottom-right corner.
                e.Graphics.DrawLine(MeinStrich, 0, 0, Me.Width, Me.Height)
                MeinStrich.Dispose()
            Case FormArtEnum.RechtsOben_LinksUnten
                Dim MeinStrich As New System.Drawing.Pen(_RandFarbe, _RandDicke)
                ' This diagonal mirrors the other one and runs from the top-right corner to the
                ' bottom-left corner.
                e.Graphics.DrawLine(MeinStrich, Me.Width, 0, 0, Me.Height)
                MeinStrich.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Changing Width or Height in this handler raises SizeChanged again. The handler stops once
    ''' the size already matches, because the square check and the lock assignments then change
    ''' nothing.
    ''' </summary>
    Private Sub uscSymbols_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Select Case _FormArt
            Case FormArtEnum.Quadrat
                If Not Me.Width = Me.Height Then
                    ' Width drives the square. Height follows it, unless the height is locked.
                    If _SizeHeightLock Then
                        Me.Width = Me.Height
                    Else
                        ' For example, a Quadrat with no locks resized to 80x50 has its Height set
                        ' to 80.
                        Me.Height = Me.Width
                    End If
                End If
        End Select
        '=== Höhe sperren? ====
        If _SizeHeightLock Then
            ' These checks run after the square adjustment, so a locked dimension wins over the
            ' square rule.
            Me.Height = _LockHeight
        End If
        '=== Breite sperren? ====
        If _SizeWidthLock Then
            Me.Width = _LockWidth
        End If
    End Sub

End Class
