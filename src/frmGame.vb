<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This container holds the non-control components; it is Nothing until created, so anything
    ''' that disposes it has to test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboManual10a As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual10b As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual20 As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual6a As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual6b As System.Windows.Forms.ComboBox
    Friend WithEvents btnManualOK As System.Windows.Forms.Button
    ''' <summary>
    ''' Like the other form timers, this one is never run on another thread. A handler that calls
    ''' Application.DoEvents can still let another Tick or a click run inside it.
    ''' </summary>
    Friend WithEvents tmrPBP As System.Windows.Forms.Timer
    Friend WithEvents rtfPBP As System.Windows.Forms.RichTextBox
    Friend WithEvents btnPause As System.Windows.Forms.Button
    Friend WithEvents picLogoV As System.Windows.Forms.PictureBox
    Friend WithEvents tsLblPBPRecord As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents numPBP As System.Windows.Forms.NumericUpDown
    Friend WithEvents tblListHolder As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tsLblPBPTypKey As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picOut3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtProgrammerD100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents picPitchGuessO As System.Windows.Forms.PictureBox
    Friend WithEvents picPitchGuessD As System.Windows.Forms.PictureBox
    Friend WithEvents picPitch As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The ball animation timer shares the UI thread with the play-by-play timer. A tick that takes
    ''' long holds up the play-by-play display as well.
    ''' </summary>
    Friend WithEvents tmrMoveBall As System.Windows.Forms.Timer
    Friend WithEvents txtLocationData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tbBtnCopyPBP As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuAutoPlayOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayThroughInning7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoPlayRestOfGame As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' WebBrowser navigation is asynchronous. Its Document is not ready to read or change until
    ''' DocumentCompleted has fired for that page.
    ''' </summary>
    Friend WithEvents wbPitcher As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbBtnClosePlayerDisplay As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnRaiseLower As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents wbHitter As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbBtnDisplayPlayerP As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnDisplayPlayerH As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnDisplayPlayerView As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbBtnDisplayPlayerF As System.Windows.Forms.ToolStripButton
    Friend WithEvents wbFielder As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbBtnTurnOffPlayerView As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tblVisitorNew As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblHomeNew As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picLogoH As System.Windows.Forms.PictureBox
    Friend WithEvents picWeatherWind As System.Windows.Forms.PictureBox
    Friend WithEvents picWeatherRain As System.Windows.Forms.PictureBox
    Friend WithEvents picWeatherTemp As System.Windows.Forms.PictureBox
    Friend WithEvents BorderLabelV As BrileNex.BorderLabel
    Friend WithEvents BorderLabel1 As BrileNex.BorderLabel
    Friend WithEvents BorderLabelH As BrileNex.BorderLabel
    Friend WithEvents BorderLabelVName As BrileNex.BorderLabel
    Friend WithEvents BorderLabelHName As BrileNex.BorderLabel

    'borrowed from a snake demo
    'and don't forget the timer
    'they are used for the results subs when the player clicks the roll dice button and the code cycles through the dice images file.
    Dim tmrCtr As Short
    ''' <summary>
    ''' These counters are Shorts. Counting past 32767 throws OverflowException rather than rolling
    ''' back to a negative value.
    ''' </summary>
    Dim tmrCtr3 As Short
    Dim CtrChPitcher As Short

    Dim Inning As Short
    ''' <summary>
    ''' Declared with no bounds, so it is Nothing until ReDim or New sizes it. Indexing it before
    ''' then throws NullReferenceException. Its rank of two is fixed; only its bounds can change,
    ''' and ReDim without Preserve clears every element.
    ''' </summary>
    Dim ScoreOldV As Short
    Dim ScoreOldH As Short
    Dim AllowChanges As Boolean
    Dim CurrentLineupV As Short
    Dim CurrentLineupH As Short
    Dim d10a As Short
    Dim d10b As Short
    Dim d20 As Short
    Dim d6a As Short
    Dim d6b As Short
    Dim d10aZ As Short
    Dim d10bZ As Short
    Dim d20Z As Short
    Dim d6aZ As Short
    Dim d6bZ As Short
    Dim Balls As Short
    Dim Strikes As Short
    ' Seeing how the quick results is returning play results faster than the PBP can handle, adding
    'new queue structure, at least for the balls.  seems the ball is coming before the PBP can react
    'and given that play results are returned almost instantly, can't rip out the game to create pauses
    'to let the if the ball was thrown before the play result.
    Dim origBalls As Short
    Dim origStrikes As Short
    Dim Outs As Short
    Dim OutsOld As Short
    Dim ShadowOuts As Short
    Dim BatterV As Short
    Dim BatterH As Short

    Dim CBS As Short
    Dim OPlay As String
    Dim OPlay2 As String
    Dim OPlay3 As String
    Dim OPlay4 As String
    Dim GoodJump As Boolean
    Dim DPlay As String
    Dim DPlay2 As String
    Dim Defender As Short
    Dim Matchup As String
    Dim MatchupWinner As Short
    Dim ResultNumber As Short
    Dim RunnerSituation As Short
    Dim SendRunner As Short
    Dim SendRunner123 As Short
    Dim Thrower As Short
    Dim RunnerBonus As Short
    Dim ErrorInInning As Boolean
    Dim RunnerThirdOutOfInning As Boolean
    ''' <summary>
    ''' Like Score, this is two-dimensional. ReDim Preserve on it may change only the last
    ''' dimension; changing the first throws.
    ''' </summary>
    ''' <summary>
    ''' Assigning Fielding to this field copies only the reference, so both names would then share
    ''' one array. A separate snapshot needs Clone or an element-by-element copy.
    ''' </summary>
    Dim Hitter As Short
    Dim Pitcher As Short
    Dim PitcherOther As Short
    Dim Catcher As Short
    Dim TheGuyWhoWonMatch As Short
    Dim StealChance As Short
    Dim StealChance2 As Short
    Dim StealChance3 As Short
    Dim SacFly As Boolean
    Dim WinningPitcher As Short
    Dim LosingPitcher As Short
    Dim ErrorCalls As Short
    Dim DHSlotV As Short
    Dim DHSlotH As Short
    Dim DPoints As Short
    Dim OPoints As Short
    Dim PSlotV As Short
    Dim PSlotH As Short
    Dim AddFoulBalls As Boolean

    Dim LastClicked As String
    Dim ThrownOutOnStretch As Short

    Dim statClick As Short

    'PBP string creations

    ''' <summary>
    ''' The total lives in a Short, and VB checks integer overflow by default, so it throws
    ''' OverflowException once it passes 32767 instead of wrapping. For example, adding 500 at a
    ''' time succeeds 65 times (32500) and fails on the 66th (33000).
    ''' </summary>
    Dim PBPTimer As Short ' A short to accumulate PBP timers
    Dim PBPCurrent As Integer ' An integer to pause PBP
    ''' <summary>
    ''' Declared without New, so it stays Nothing until a Queue is created. Enqueue or Count before
    ''' that throws NullReferenceException. Dequeue on an empty queue throws
    ''' InvalidOperationException, so Count has to be tested first.
    ''' </summary>
    Dim StealCall As Boolean ' Set if steal running, stop PBP from pausing after pitch
    Dim GameProcessed As Boolean ' used to display box score after last PBP

    ''' <summary>
    ''' These are Singles. Converting them back to an Integer position with CInt rounds half to
    ''' even, for example 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private OffsetX As Single
    Private OffsetY As Single
    Private Dragging As Boolean


End Class
