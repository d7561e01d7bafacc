Module UpdateMak

    ' ******************************************************
    Structure UpdateFileInfo
        <VBFixedString(50)> Dim FirstName As String                     'Manager info
        <VBFixedString(50)> Dim LastName As String
        <VBFixedString(50)> Dim IDCode As String
        <VBFixedString(50)> Dim IDDate As String
        Dim SizeOnIceFont As Single                                    'Size of font in on ice roster table
        Dim SizeBenchFont As Single                                    'Size of font in bench roster table
        Dim SizeSkaterPic As Single                                     'Scale for pictures of players
        Dim SizePuckPic As Single                                       'Scale for puck (red dot) which locates players on field
        Dim SizePuckSize As Single                                     'Determines rate of movement
        Dim SizeScoreboardFont As Single                               'Selects which font to use in scoreboard
        Dim SizePBPFont As Single                                     'Scale for text in Bat By Bat display
        Dim SizePBPHighlight As Single                                'Scale for comments and summaries in PBP
        Dim PBPDelay As Single                                        'Manually chosen delay time in PBP
        Dim PBPDelayAutoPlay As Single                                'Delay time in Auto Play mode
        Dim PBPDelaySchedule As Single                                'Delay time in Background running Schedule
        ''' <summary>
        ''' The switches below are two-byte Shorts on disk, so inserting or reordering one shifts
        ''' every later field.
        ''' </summary>
        Dim CompileStats As Short                                     'Switches to control start and end of season operations
        Dim DeleteStats As Short
        Dim AutoPlace As Short                                        'If on, game lineups are automatically assigned
        Dim AutoHold As Short                                         'If on, lineups are saved after each game
        Dim DisplayFirst As Short                                            'If on, player names are displayed in lineups
        Dim DisplayPitcher As Short                                   'Choose whether to display pitcher names in PBP
        Dim DisplayFielder As Short                                   'Choose whether to display fielder names in PBP
        Dim DisplayPitcherPos As Short
        Dim UseScheduleLineups As Short                              'If on, starting pitchers are entered into the schedule
        Dim ManualDiceRoll As Short                                  'If on, user rolls the dice in advance game mode
        Dim UseAsPlayedSchedule As Short                                'If on the schedule is created sequentially
        Dim UseWeatherOuts As Short                                  'Select whether to use weather results and outs
        Dim UseInjuries As Short                                     'Selects whether to check for injuries at end of game
        Dim FbBrkBonus As Short                           'Sets level of Frequency Break used in dice reroll
        Dim UseBallStrikeInfluence As Short
        Dim DeadBallEra As Short
        <VBFixedString(2)> Dim KeyCode As String                           'Used in drop file management
        ''' <summary>
        ''' Padding. Taking a new field's width out of this keeps the record at 10150 bytes, so
        ''' existing files still line up.
        ''' </summary>
        <VBFixedString(9872)> Dim Extra As String                                     'No. of bytes in file record

    End Structure

    Public Updat As UpdateFileInfo
    Public UpdateRecordNumber As Short
    Public UpdateName As String
    Public UpdateNum As Short
    Public UpdateFile As String
    ''' <summary>
    ''' A Short holds up to 32767, which covers 10150; a record grown past that limit overflows this
    ''' length.
    ''' </summary>
    Public UpdateLen As Short
    Public UpdateLastRecord As Short

    ' ****************************************************************************
End Module
