''' <summary>
''' Shared state for the whole program. Forms and routines read and write these fields directly, so
''' the order in which they are filled matters.
''' </summary>
Module Declarations

    Public InFileName As String     'Input file name
    Public InFileNum As Short       'Number of input file
    Public NumTitleLines As Short   'Number of file header
    Public Units As Short           'Units: 1=English 2=metric
    Public FileFormat As Integer      '1=ASCII, 2=BinarySinger, 3=CPT-U
    Public OutFileName As String    'Output file name
    Public OutFileNum As Short      'Temporary output file number
    Public ErrStatus As Boolean     'Error status of a call
    Public TitleStation As String     'Test location station (CPT-U)
    Public Ext As String            'Extension
    Public StrPorePressure As String  'Pore Pressure Column(s) (CPT-U)

    'NORSOK rev 04 (2013)
    Public NetAreaRatio As Decimal        'Input Cone net area ratio calibration for tip resistance correction


    Public ProjNumber As String     'Project number
    Public ProjLocation As String   'Job location
    Public ProjCompany As String    'Contractor name
    Public ProjOperator As String   'Machine operator
    Public ProjProbeSerial As String  'Probe number
    Public ProjTitle As String      'Test location title
    Public ProjStation As String    'Test location station
    Public ProjOffset As String     'Test location offset
    Public ProjWaterTable As Single     'Ground water elevation
    Public ProjGroundSurfElev As Single     'Ground surface elevation
    Public ProjChannelScourElev As Single     'Channel Scour Depth
    Public ProjLocalScour As Single     'Local Scour
    Public ProjElevation As Single = 999      'Elevation of the Test
    Public ProjLatit As String      'Latitude
    Public ProjLongit As String     'Longitude
    Public ProjDate As String       'Date
    Public ProjComment As String    'Comments

    'Variables to store input file lines
    Public NumOfLines As Short      'Number of data lines
    Public YToggle As Short         'Used to LaIncrement negative depth
    ''' <summary>
    ''' Reading arrays hold indices 0 to 4000. NumOfLines indexes the last reading, which IncrArrays
    ''' takes as the sounding depth.
    ''' </summary>
    Public Depth(4000) As Single    'Depth from ground surface
    Public TipReading(4000) As Single  'Tip measurements
    Public SleeveReading(4000) As Single  'Sleeve measurements
    Public u1(4000) As Single       'array for pore pressure u1 from CPT-U files
    Public u2(4000) As Single       'array for pore pressure u2 from CPT-U files
    Public Elevation(4000) As Single  'Elevation shown in file header
    'Variables to store layer delimiters
    Public AutoLayers As Boolean    'Determine auto layering or edit text
    Public NumOfLayers As Short     'Number of layers
    Public TopElev(15) As Single      'Depth from ground surface at top of layer
    Public BotElev(15) As Single      'Depth from ground surface at bottom of layer
    'Variables to store increments of readings
    Public Incr As Single           'Depth increment; 0.1 metric or 0.328 English
    Public NumOfIncr As Short       'Number of depth increments
    Public D() As Single            'Array of depth increments below ground surface
    Public QTip() As Single         'Record tip measurement at each increment
    Public FS() As Single           'Record sleeve measurement at each increment
    Public Elev() As Single         'Record mid point elevation at each increment
    Public RF() As Single           'Record Rf% at each increments
    Public gp_sm() As Single        'Record Rf%-based "soil class" silty sand of sand 
    Public sc_ml() As Single        'Record Rf%-based "soil class" sandy or clayey silt 
    Public cl_ch() As Single        'Record Rf%-based "soil class" clay or clayey silt

    'South Carolina Pile Variables
    Public D_casing, D_scour As Single
    Public D_scour2, RF_Scour, DW As Single

    Public SoilClass As Integer
    Public D3 As Integer
    Public D1 As Integer
    Public D2 As Integer
    Public Ds As Integer

    'Variables for pile configuration selection
    Public PileType As Short        'Pile type
    Public PileShape As Short       'Pile type
    Public PileTopElev As Single    'Pile top starting elevation
    Public PileTipElev As Single    'Pile tip starting elevation
    Public EqDiam As Single         'Average equivalent diameter of pile shape or actual diameter
    Public Perimeter As Single      'Average perimeter of pile shape
    Public Area As Single           ' area of pile
    Public Diam As Single           ' Diameter of pile
    Public SizeChoice As Single     'which size of equivalent pile
    Public TipOpt As Short          '0 = average, 1 = last value, 2 = user input
    Public TipEntry As Single       'User specified pile tip value
    'NEW VARIABLES TO CREATE TIP DEPTH INTO ANALYSIS
    Public DT() As Single            'Array of depth increments below ground surface
    Public QTipT() As Single         'Record tip measurement at each increment
    Public NumTot As Short           'Total number of entries in DT, QTipT to include 4 x EqDiam

    'Ladd, Schmertmann, DeRuiter all for tip, sleeve, ultimate
    Public LCPC_Tip() As Single
    Public LCPC_Sleeve() As Single
    Public LCPC_Ult() As Single
    Public Schmert_Tip() As Single
    Public Schmert_Sleeve() As Single
    Public Schmert_Ult() As Single
    Public DeRuiter_Tip() As Single
    Public DeRuiter_Sleeve() As Single
    Public DeRuiter_Ult() As Single
    Public Avg_Tip() As Single
    Public Avg_Sleeve() As Single
    Public Avg_Ult() As Single
    Public Avg_Tip_Design() As Single
    Public Avg_Sleeve_Design() As Single
    Public Avg_Ult_Design() As Single
    Public Avg_Tip_Prebore() As Single
    Public Avg_Sleeve_Prebore() As Single
    Public Avg_Ult_Prebore() As Single

    'Public Selections on Capacity Calculations 
    Public SelectedAvg_Tip() As Single
    Public SelectedAvg_Sleeve() As Single
    Public SelectedAvg_Ult() As Single
    Public SelectedAvg_Tip_Design() As Single
    Public SelectedAvg_Sleeve_Design() As Single
    Public SelectedAvg_Ult_Design() As Single
    Public SelectedAvg_Tip_Prebore() As Single
    Public SelectedAvg_Sleeve_Prebore() As Single
    Public SelectedAvg_Ult_Prebore() As Single

    'this will allow bending of data arrays into stored arrays for holding when
    ' working in plots that require incremented data instead of actual data
    Public fakewtdepth() As Single
    Public fakebrdepth() As Single
    Public fakegsdepth() As Single
    Public fakebar() As Single
    ' chart accessory values
    Public Const CHART_HIDDEN As Double = 1.0E+308

    'Is frmPilePlot being called repeatedly in a batch procress?
    Public CallFromBatch As Boolean

    ''' <summary>
    ''' Sets the depth step from Units and sizes the resampled arrays. Must run after Depth and
    ''' NumOfLines are loaded and before D and QTip are filled.
    ''' </summary>
    Public Sub IncrArrays()
        If Units = 1 Then
            Incr = 0.328F
        Else
            Incr = 0.1F
        End If
        ' Int truncates, so a partial last step is dropped: a last depth of 10.05 m with a 0.1 m
        ' step gives 100 increments. CShort throws if the count passes 32767.
        NumOfIncr = CShort(Int(Depth(NumOfLines) / Incr))
        ' ReDim without Preserve discards earlier values. Index 0 is left unused by the loops,
        ' which run 1 to NumOfIncr.
        ReDim D(NumOfIncr)
        ReDim QTip(NumOfIncr)
        ReDim FS(NumOfIncr)
        ReDim RF(NumOfIncr)
        ReDim Elev(NumOfIncr)
        ReDim gp_sm(NumOfIncr)
        ReDim sc_ml(NumOfIncr)
        ReDim cl_ch(NumOfIncr)
    End Sub

    ''' <summary>
    ''' Copies the resampled tip readings into DT and QTipT and extends them four equivalent
    ''' diameters below the last increment, filling the extension per TipOpt. Needs IncrArrays and
    ''' filled D and QTip first, and reads EqDiam from FrmDesignPile.
    ''' </summary>
    Public Sub LayerArrays()
        EqDiam = FrmDesignPile.EqDiam
        ' Extra steps are Int(4 * EqDiam / Incr), so a 0.5 m diameter with a 0.1 m step adds about
        ' 20.
        NumTot = CShort(NumOfIncr + Int(4 * EqDiam / Incr))
        ' NumAvg starts at 1, so NumAvg - 1 is the count of increments averaged.
        Dim NumAvg As Short = 1
        Dim SumTip As Single = 0
        Dim AvgTip As Single
        Dim i As Short
        For i = 1 To NumOfIncr
            ' Averages only increments within four diameters of the last one. With EqDiam above
            ' zero the last increment always qualifies.
            If D(i) > D(NumOfIncr) - 4 * EqDiam Then
                SumTip = SumTip + QTip(i)
                NumAvg = NumAvg + 1
            End If
        Next i
        AvgTip = SumTip / (NumAvg - 1)
        ReDim DT(NumTot)
        ReDim QTipT(NumTot)
        For i = 1 To NumOfIncr
            DT(i) = D(i)
            QTipT(i) = QTip(i)
        Next i
        ' Each added step lies one Incr deeper than the step before.
        For i = NumOfIncr + 1 To NumTot
            DT(i) = DT(i - 1) + Incr
            ' A TipOpt outside 0 to 2 leaves the added tip values at zero from the ReDim.
            Select Case TipOpt
                Case 0
                    QTipT(i) = AvgTip
                Case 1
                    QTipT(i) = QTipT(NumOfIncr)
                Case 2
                    QTipT(i) = TipEntry
            End Select
        Next i
    End Sub

End Module
