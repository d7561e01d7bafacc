''' <summary>
''' Lets the user roll or pick values for five dice (two valued 0 to 9, one valued 1 to 20 and two
''' valued 1 to 6) and returns them as one tilde-separated string through Note. The caller sets
''' titleBar and the five show flags before the form is shown, because Load reads them once to
''' enable controls and load the blank images. A roll, from clicking a picture box or btnAll, draws
''' a random value, swaps in the matching face image and writes the value into that die's combo.
''' Each combo's SelectedIndexChanged handler copies its text into a text box, and Note reads only
''' those text boxes, so a value travels picture box, combo, text box, Note.
''' </summary>
Public Class frmManualDice
    ''' <summary>
    ''' These five fields hold the per-die values from the most recent Note read; only the Note
    ''' getter writes or reads them, so they carry nothing between reads that matters.
    ''' </summary>
    Dim dd10a As String
    Dim dd10b As String
    Dim dd20 As String
    Dim dd6a As String
    Dim dd6b As String

    ''' <summary>
    ''' Returns the five dice as "10a~10b~20~6a~6b~", with a tilde after the last value too. A die
    ''' that is disabled, or whose combo text is blank, gives "0". Otherwise the value is read from
    ''' its text box, so a digit typed there wins over the combo. Example: 10a=3, 10b disabled,
    ''' d20=17, 6a=5 and 6b=2 gives "3~0~17~5~2~".
    ''' </summary>
    Public Property Note As String
        Get
            ' Not binds after <>, so this is the same blank test as the x = "" checks used for the
            ' other dice.
            If Not showd10a Or Not cboManual10a.Text.Trim <> "" Then
                ' Writing "0" rather than leaving the field out keeps each die at a fixed position
                ' in the string, so 10b is always the second field even when 10a is off.
                dd10a = "0"
            Else
                ' The text box contents go into the string as they stand, with no trimming or
                ' parsing, so whatever that box holds becomes this field.
                dd10a = (txtD10a.Text)
            End If
            If Not showd10b Or Not cboManual10b.Text.Trim <> "" Then
                dd10b = "0"
            Else
                dd10b = (txtD10b.Text)
            End If
            ' Or evaluates both operands, so the combo's text is read even when the die's flag is
            ' False; the result is the same either way.
            If Not showd20 Or cboManual20.Text.Trim = "" Then
                dd20 = "0"
            Else
                dd20 = (txtD20.Text)
            End If
            If Not showd6a Or cboManual6a.Text.Trim = "" Then
                dd6a = "0"
            Else
                dd6a = (txtD6a.Text)
            End If
            If Not showd6b Or cboManual6b.Text.Trim = "" Then
                dd6b = "0"
            Else
                dd6b = (txtD6b.Text)
            End If
            ' Because of the trailing tilde, splitting the result on "~" yields six parts with an
            ' empty last one, e.g. "3~0~17~5~2~" splits into "3", "0", "17", "5", "2" and "".
            Return dd10a & "~" & dd10b & "~" & dd20 & "~" & dd6a & "~" & dd6b & "~"
        End Get
        Set(ByVal value As String)

        End Set
    End Property

    ''' <summary>
    ''' The show flags are auto-properties that default to False, so any die whose flag the caller
    ''' never sets is disabled and reports "0" in Note.
    ''' </summary>
    Public Property showd10a As Boolean
    Public Property showd10b As Boolean
    Public Property showd20 As Boolean
    Public Property showd6a As Boolean
    Public Property showd6b As Boolean
    ''' <summary>
    ''' titleBar becomes the form caption in Load; setting it after the form has loaded has no
    ''' effect on the caption.
    ''' </summary>
    Public Property titleBar As String

    ''' <summary>
    ''' The show flags and titleBar are read only here, so they must be set before the form is
    ''' shown.
    ''' </summary>
    Private Sub frmManualDice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load runs once when the form is first shown, so later changes to titleBar or the show
        ' flags are not applied to the controls.
        Me.Text = titleBar
        ' A disabled picture box raises no Click, so the user can roll only the enabled dice by
        ' clicking.
        cboManual10a.Enabled = showd10a
        cboManual10b.Enabled = showd10b
        cboManual20.Enabled = showd20
        cboManual6a.Enabled = showd6a
        cboManual6b.Enabled = showd6b
        ' The picture boxes follow the same flags as the combos, so a hidden die can be neither
        ' picked from its combo nor rolled by a click.
        picManual10a.Enabled = showd10a
        picManual10b.Enabled = showd10b
        picManual20.Enabled = showd20
        picManual6a.Enabled = showd6a
        picManual6b.Enabled = showd6b
        ' Image.FromFile throws if a file is missing, so every die image under Pics\Dice must be
        ' present.
        picManual10a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\grn-blank.png".Replace("\", IO.Path.DirectorySeparatorChar))
        ' Each die's blank image shares its colour tag with the face set its click handler loads:
        ' grn for 10a, wht for 10b and blk for the d20.
        picManual10b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\wht-blank.png".Replace("\", IO.Path.DirectorySeparatorChar))
        picManual20.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\blk-blank.png".Replace("\", IO.Path.DirectorySeparatorChar))
        ' Both six-sided dice start from d6.png, but each box gets its own Image from a separate
        ' FromFile call, which matters because each click disposes its own box's old image.
        picManual6a.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6.png".Replace("\", IO.Path.DirectorySeparatorChar))
        picManual6b.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6.png".Replace("\", IO.Path.DirectorySeparatorChar))
        ' Setting the text of a drop-down list selects the "-" item, and its SelectedIndexChanged
        ' handler copies "-" into the text box.
        cboManual10a.Text = "-"
        cboManual10b.Text = "-"
        cboManual20.Text = "-"
        cboManual6a.Text = "-"
        cboManual6b.Text = "-"
    End Sub

    ''' <summary>
    ''' Rolls 0 to 9, matching the combo items, shows the green face and records the value through
    ''' the combo.
    ''' </summary>
    Private Sub picManual10a_Click(sender As System.Object, e As System.EventArgs) Handles picManual10a.Click
        ' The roll is held as Int16; the Select below has a case for each value from 0 to 9, and a
        ' value outside that range would leave the image unchanged.
        Dim dx As Int16 = stuff.GenRandomInt(0, 9)
        ' The current image is kept so it can be disposed once the new face is in place; the first
        ' click on this die disposes the blank loaded in Load.
        Dim oldImg As Image = picManual10a.Image
        Select Case dx
            Case 0
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 1
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 7
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 8
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 9
                picManual10a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End Select
        ' The IsNot test keeps the displayed image alive when no case matched and the image was
        ' not replaced; disposing frees the bitmap and the file lock that Image.FromFile holds on
        ' the previous face.
        If oldImg IsNot Nothing AndAlso oldImg IsNot picManual10a.Image Then oldImg.Dispose()
        ' Selecting the item fires cboManual10a_SelectedIndexChanged, which puts the value into
        ' txtD10a, where Note reads it.
        cboManual10a.Text = dx.ToString
    End Sub

    Private Sub picManual10b_Click(sender As Object, e As EventArgs) Handles picManual10b.Click
        ' Same steps as the 10a handler, using the d10wht face set and the 10b combo and text box;
        ' the two ten-sided dice are rolled independently.
        Dim dx As Int16 = stuff.GenRandomInt(0, 9)
        Dim oldImg As Image = picManual10b.Image
        Select Case dx
            Case 0
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 1
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 7
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 8
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 9
                picManual10b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End Select
        ' Same disposal rule as the 10a handler: the old face is released only if a new one
        ' replaced it.
        If oldImg IsNot Nothing AndAlso oldImg IsNot picManual10b.Image Then oldImg.Dispose()
        ' Writing the roll into the combo raises its SelectedIndexChanged handler, which copies
        ' the value into txtD10b for Note.
        cboManual10b.Text = dx.ToString
    End Sub

    Private Sub picManual20_Click(sender As Object, e As EventArgs) Handles picManual20.Click
        ' Faces run 1 to 20 and image names are padded to two digits, so a roll of 7 loads
        ' d20blk-07.png.
        Dim dx As Int16 = stuff.GenRandomInt(1, 20)
        Dim oldImg As Image = picManual20.Image
        ' Each case maps the roll to its padded file name; e.g. a roll of 12 loads d20blk-12.png,
        ' and any value outside 1 to 20 matches no case.
        Select Case dx
            Case 1
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-01.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-02.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-03.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-04.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-05.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-06.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 7
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-07.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 8
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-08.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 9
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-09.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 10
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-10.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 11
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-11.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 12
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-12.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 13
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-13.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 14
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-14.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 15
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-15.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 16
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-16.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 17
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-17.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 18
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-18.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 19
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-19.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 20
                picManual20.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-20.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End Select
        ' The old d20 image is disposed only when a case matched and replaced it, the same rule as
        ' the other dice.
        If oldImg IsNot Nothing AndAlso oldImg IsNot picManual20.Image Then oldImg.Dispose()
        ' dx.ToString gives no padding, so a roll of 7 shows as "7" in the combo and in Note even
        ' though its image file ends in 07.
        cboManual20.Text = dx.ToString
    End Sub

    ''' <summary>
    ''' Both six-sided dice use the same d6w face images.
    ''' </summary>
    Private Sub picManual6a_Click(sender As Object, e As EventArgs) Handles picManual6a.Click
        ' Face file names append the bare digit, so a roll of 4 loads d6w4.png.
        Dim dx As Int16 = stuff.GenRandomInt(1, 6)
        Dim oldImg As Image = picManual6a.Image
        Select Case dx
            Case 1
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                picManual6a.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End Select
        ' Disposes the previous face only when it was replaced, as in the other click handlers.
        If oldImg IsNot Nothing AndAlso oldImg IsNot picManual6a.Image Then oldImg.Dispose()
        cboManual6a.Text = dx.ToString
    End Sub

    Private Sub picManual6b_Click(sender As Object, e As EventArgs) Handles picManual6b.Click
        ' 6b draws its own value with a separate GenRandomInt call, so the two six-sided dice can
        ' show the same or different faces.
        Dim dx As Int16 = stuff.GenRandomInt(1, 6)
        Dim oldImg As Image = picManual6b.Image
        Select Case dx
            Case 1
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                picManual6b.Image = Drawing.Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
        End Select
        ' Same disposal rule as 6a; since each box loaded its own Image, disposing here cannot
        ' affect the image shown by 6a.
        If oldImg IsNot Nothing AndAlso oldImg IsNot picManual6b.Image Then oldImg.Dispose()
        cboManual6b.Text = dx.ToString
    End Sub

    ''' <summary>
    ''' Calling the handlers directly skips the disabled picture boxes, so each call is guarded by
    ''' its show flag.
    ''' </summary>
    Private Sub btnAll_Click(sender As Object, e As EventArgs) Handles btnAll.Click
        ' The handlers never read sender or e, so passing btnAll and EventArgs.Empty changes
        ' nothing; the dice roll in the order 10a, 10b, d20, 6a, 6b.
        If showd10a Then picManual10a_Click(btnAll, EventArgs.Empty)
        If showd10b Then picManual10b_Click(btnAll, EventArgs.Empty)
        If showd20 Then picManual20_Click(btnAll, EventArgs.Empty)
        If showd6a Then picManual6a_Click(btnAll, EventArgs.Empty)
        If showd6b Then picManual6b_Click(btnAll, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' sender.text is late bound, so this file depends on Option Strict Off.
    ''' </summary>
    Private Sub cboManual10a_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboManual10a.SelectedIndexChanged
        ' This fires both when the user picks an item and when a click handler sets the combo's
        ' Text, so a manual choice and a roll reach txtD10a by the same path.
        txtD10a.Text = sender.text
    End Sub

    Private Sub cboManual10b_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboManual10b.SelectedIndexChanged
        ' Mirrors the 10b combo into txtD10b, which is the only place Note reads the 10b value
        ' from.
        txtD10b.Text = sender.Text
    End Sub

    Private Sub cboManual20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboManual20.SelectedIndexChanged
        ' Mirrors the d20 combo into txtD20; Note reads that text box, not the combo, for the d20
        ' value.
        txtD20.Text = sender.text
    End Sub

    Private Sub cboManual6a_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboManual6a.SelectedIndexChanged
        ' Mirrors the 6a combo into txtD6a, so both a picked item and a clicked roll reach Note
        ' through that text box.
        txtD6a.Text = sender.text
    End Sub

    Private Sub cboManual6b_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboManual6b.SelectedIndexChanged
        ' Mirrors the 6b combo into txtD6b; 6b is the last field Note writes before the trailing
        ' tilde.
        txtD6b.Text = sender.text
    End Sub
End Class
