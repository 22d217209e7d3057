' Collects project details and site elevations, reads a cone data file in one of four layouts into
' the shared arrays in Declarations, and then checks the elevations against the data before
' handing off to plotting. The user picks a format with the radio buttons, which set
' Declarations.FileFormat and the title-line count. CmdOpenFile_Click then runs OpenFileMenu,
' OpenFileMain and ReadFile in turn, and CmdPlot is enabled only when ReadFile leaves ErrStatus
' False. CmdPlot_Click copies the text boxes into Declarations, validates them, builds the
' Elevation array from Depth, converts SI data when needed, and opens the next form. FileFlag,
' blnHeader, NumOfCols and NumOfLines carry state between these steps, so a format must be chosen
' before opening and a file opened before plotting.
Option Strict Off

Imports System.IO
Imports System.Text.RegularExpressions

Public Class FrmOpen

    ''' <summary>
    ''' Set to 1 by CmdViewFile_Click or 2 by CmdOpenFile_Click just before OpenFileMenu runs. It
    ''' picks between showing FrmViewFile only (1) and parsing the file with OpenFileMain (2).
    ''' </summary>
    Dim FileFlag As Integer
    ''' <summary>
    ''' Set only for Fugro (2) and Vertek (3) in CmdOpenFile_Click, and read by ReadFile only for
    ''' those formats. When True, the file's header lines replace the project text boxes.
    ''' </summary>
    Dim blnHeader As Boolean

    ''' <summary>
    ''' Holds the last array index (LineCount − 1), not the row count: a file with 250 data rows
    ''' gives 249. CmdPlot_Click loops 0 to this value and treats the row at this index as the
    ''' deepest.
    ''' </summary>
    Public NumOfLines As Short   ' Number of lines in input file
    ''' <summary>
    ''' Chosen by OpenFileMain from FileFormat and the pore pressure choice. ReadFile's Select Case
    ''' uses it to decide which fields of each line go into which array.
    ''' </summary>
    Public NumOfCols As Short    ' Number of columns in input file

    ''' <summary>
    ''' Holds the line most recently returned by LineInput while ReadFile walks the header lines.
    ''' </summary>
    Public DataInColumn As String

    ''' <summary>
    ''' Sets the default title-line count, English units and YToggle, then refills the project boxes
    ''' from Declarations so that returning to this form shows the values last saved by
    ''' CmdPlot_Click.
    ''' </summary>
    Private Sub FrmOpenFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load Option Form and Set Default values

        Dim ScreenArea As Rectangle

        ScreenArea = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea

        'Set window position
        Location = New Point(5, 5)

        'Set controls
        CmdPlot.Enabled = False

        ' With Option Strict Off the integer 10 becomes the text "10". NumTitleLines is then
        ' assigned directly, so it matches the box even if no selection event fires.
        ComboTitleLines.Text = 10
        Declarations.NumTitleLines = CShort(ComboTitleLines.Text)
        ' Checking English runs RadioEnglish_CheckedChanged, which sets Units = 1.
        RadioEnglish.Checked = True
        Declarations.YToggle = 1


        'Load Project Info 
        TxtProject.Text = Declarations.ProjNumber
        TxtTitle.Text = Declarations.ProjTitle
        TxtDate.Text = Declarations.ProjDate
        TxtStation.Text = Declarations.ProjStation
        TxtOffset.Text = Declarations.ProjOffset
        TxtLocation.Text = Declarations.ProjLocation
        TxtCompany.Text = Declarations.ProjCompany
        TxtProbeSerial.Text = Declarations.ProjProbeSerial
        TxtOperator.Text = Declarations.ProjOperator
        TxtLat.Text = Declarations.ProjLatit
        TxtLon.Text = Declarations.ProjLongit
        TxtComment.Text = Declarations.ProjComment


        ' When the stored elevation carries the 999 marker, all five elevation boxes are left
        ' empty. CmdPlot_Click rejects empty boxes, so the user must enter every elevation again
        ' before plotting.
        If Declarations.ProjElevation = 999 Then 'Data was saved with Piezometer BIN/DAT option
            'Piezometer option is not reloaded when Piezometer BIN/DAT is saved
            TxtElevation.Clear()

            ' Resetting to 0 stops the 999 marker from sending a later load down this branch
            ' again.
            Declarations.ProjElevation = 0

            TxtWaterTable.Clear()
            TxtGroundElev.Clear()
            TxtChannelScourElev.Clear()
            TxtLocalScour.Clear()
        Else 'Data was not saved with Piezometer BIN/DAT option
            ' These are the numbers CmdPlot_Click last accepted and stored, shown again as text.
            TxtElevation.Text = CStr(Declarations.ProjElevation)
            TxtWaterTable.Text = CStr(Declarations.ProjWaterTable)
            TxtGroundElev.Text = CStr(Declarations.ProjGroundSurfElev)
            TxtChannelScourElev.Text = CStr(Declarations.ProjChannelScourElev)
            TxtLocalScour.Text = CStr(Declarations.ProjLocalScour)
        End If

        'Set focus
        TxtProject.Focus()

    End Sub


    ''' <summary>
    ''' Only views the file. CmdPlot stays in whatever state it was in, because OpenFileMain is not
    ''' run on this path.
    ''' </summary>
    Private Sub CmdViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdViewFile.Click


        FileFlag = 1
        OpenFileMenu()

    End Sub

    ''' <summary>
    ''' For Fugro and Vertek files, asks whether header lines should overwrite the project boxes.
    ''' blnHeader keeps the answer for ReadFile. The other formats never ask, and ReadFile ignores
    ''' blnHeader for them.
    ''' </summary>
    Private Sub CmdOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOpenFile.Click

        FileFlag = 2

        If Declarations.FileFormat = 3 Then
            If MessageBox.Show("Vertek file format was chosen. If you would like to overwrite any project information already entered with the headers from the data file then choose yes. If you choose no then the header information in the file will be ignored. After the header information is populated, please make sure to edit any project information before pressing the Plot Data button.", "Check Project Information", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnHeader = True
            Else
                blnHeader = False

            End If

        End If

        If FileFormat = 2 Then
            If MessageBox.Show("Fugro file format was chosen. If you would like to overwrite any project information already entered with the headers from the data file then choose yes. If you choose no then the header information in the file will be ignored. After the header information is populated, please make sure to edit any project information before pressing the Plot Data button.", "Check Project Information", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnHeader = True
            Else
                blnHeader = False

            End If

        End If
        OpenFileMenu()

    End Sub
    ''' <summary>
    ''' Shows a file dialog. Cancel sets ErrStatus True and returns. OK records the file name, a
    ''' free file number and the extension, then either views or parses the file depending on
    ''' FileFlag. Any runtime error jumps to OpenFile_Click_Error, which simply ends the sub.
    ''' </summary>
    Public Sub OpenFileMenu()

        On Error GoTo OpenFile_Click_Error
        'Reads in the file selected

        Using OpenFileDialog1 As OpenFileDialog = New OpenFileDialog()


            OpenFileDialog1.RestoreDirectory = True
            ' Two filter entries: CSV files, and ASCII files with the .dat, .txt or .prn
            ' extensions. ReadFile handles both comma- and whitespace-delimited text.
            OpenFileDialog1.Filter = "Comma Delimited (*.csv)|*.csv| ASCII Files (*.dat; *.txt; *.prn)|*.dat;*.txt;*.prn"

            Dim result As DialogResult = OpenFileDialog1.ShowDialog() ' Show the dialog.

            If result = DialogResult.Cancel Then
                MsgBox("Cancel Button Clicked")
                ErrStatus = True
                Exit Sub
            Else
                Declarations.InFileName = OpenFileDialog1.FileName
                ' FreeFile returns an unused file number. ReadFile passes it to FileOpen,
                ' LineInput, EOF and FileClose.
                Declarations.InFileNum = FreeFile()

                Select Case result
                    Case DialogResult.OK
                        Declarations.Ext = Path.GetExtension(OpenFileDialog1.FileName)
                        If FileFlag = 1 Then
                            FrmViewFile.ShowDialog()
                        Else
                            OpenFileMain()
                            ' ReadFile sets ErrStatus to False after a full read and to True on
                            ' any failure. Only success enables Plot, so CmdPlot_Click always
                            ' works on data from a completed read.
                            If ErrStatus = False Then
                                CmdPlot.Enabled = True
                                CmdPlot.Focus()
                            ElseIf ErrStatus = True Then
                                Exit Sub
                            End If
                        End If
                End Select
            End If
        End Using
        Exit Sub
OpenFile_Click_Error:
    End Sub
    ''' <summary>
    ''' Units codes used later by CmdPlot_Click: 0 sends the data to FrmConeFactors, 1 uses values
    ''' as read, and 2 converts metres and MPa values before plotting.
    ''' </summary>
    Private Sub RadioMV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioMV.CheckedChanged
        If RadioMV.Checked = True Then Units = 0
    End Sub

    Private Sub RadioEnglish_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioEnglish.CheckedChanged
        If RadioEnglish.Checked = True Then Units = 1
    End Sub

    Private Sub RadioSI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioSI.CheckedChanged
        If RadioSI.Checked = True Then Units = 2
    End Sub

    ''' <summary>
    ''' ReadFile skips exactly this many lines before treating lines as data, so the combo must
    ''' match the file's header length.
    ''' </summary>
    Private Sub ComboTitleLines_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboTitleLines.SelectedIndexChanged

        Declarations.NumTitleLines = CShort(ComboTitleLines.Text)

    End Sub
    ''' <summary>
    ''' Saves the project text, then validates the net area ratio and the five elevations in a fixed
    ''' order, leaving at the first failure with a message. It then builds Elevation from Depth,
    ''' checks that the deepest row lies below every entered elevation, and picks the next form by
    ''' Units. For example, datum 10 with ground 12 stops at the ground check, and nothing after it
    ''' runs.
    ''' </summary>
    Private Sub CmdPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPlot.Click
        'Plot the data

        Dim i As Short

        'save project information
        Declarations.ProjNumber = TxtProject.Text
        Declarations.ProjTitle = TxtTitle.Text
        Declarations.ProjDate = TxtDate.Text
        Declarations.ProjStation = TxtStation.Text
        Declarations.ProjOffset = TxtOffset.Text
        Declarations.ProjLocation = TxtLocation.Text
        Declarations.ProjProbeSerial = TxtProbeSerial.Text
        Declarations.ProjOperator = TxtOperator.Text
        Declarations.ProjCompany = TxtCompany.Text
        Declarations.ProjLatit = TxtLat.Text
        Declarations.ProjLongit = TxtLon.Text
        Declarations.ProjComment = TxtComment.Text
        ' The Standard format (0) skips the ratio box, so it keeps this default of 1.
        Declarations.NetAreaRatio = 1 'Can be anything, as it is not used

        'Net Area Rtaio
        If Declarations.FileFormat = 1 Or Declarations.FileFormat = 2 _
            Or Declarations.FileFormat = 3 Then
            ' IsNumeric runs first, and AndAlso stops CDec from seeing text that is not numeric.
            ' Values from 0.1 to 1 inclusive pass: "0.8" is stored, while "1.2" or "abc" shows the
            ' message and clears the box.
            If IsNumeric(TxtNetAreaRatio.Text) AndAlso CDbl(CDec(TxtNetAreaRatio.Text)) >= 0.1 AndAlso CDec(TxtNetAreaRatio.Text) <= 1 Then
                Declarations.NetAreaRatio = CDec(TxtNetAreaRatio.Text)
            Else
                MsgBox(" Net area ratio is required and must be a number between 0.1 and 1, up to 2 decimal places. ")
                TxtNetAreaRatio.Clear()
                Exit Sub
            End If
        End If

        'Datum Elevation
        If Decimal.TryParse(TxtElevation.Text, Declarations.ProjElevation) Then
            ' TryParse has already stored the parsed value. This line stores it again as a Single
            ' from the same text. Empty text fails TryParse, which is what makes the field
            ' required.
            Declarations.ProjElevation = CSng(TxtElevation.Text)
        Else
            MsgBox(" Datum Elevation is required and must be numeric. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        'ground surface elevation
        If Decimal.TryParse(TxtGroundElev.Text, Declarations.ProjGroundSurfElev) Then
            Declarations.ProjGroundSurfElev = CSng(CDec(TxtGroundElev.Text))
        Else
            MsgBox(" Ground Surface Elevation is required and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If
        ' Only the Else branch acts, so equal values pass. Datum 10 with ground 10.5 fails and
        ' exits.
        If Declarations.ProjGroundSurfElev <= Declarations.ProjElevation Then
        Else
            MsgBox(" Ground Surface Elevation must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        'water table elevation
        If Decimal.TryParse(TxtWaterTable.Text, Declarations.ProjWaterTable) Then
            Declarations.ProjWaterTable = CSng(CDec(TxtWaterTable.Text))
        Else
            MsgBox(" Water Table Elevation is required and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If
        ' Water table must be at or below the datum; for example, datum 0 with water table −10
        ' passes.
        If Declarations.ProjWaterTable <= Declarations.ProjElevation Then
        Else
            MsgBox(" Water Table Elevation must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        'channel scour elevation
        If Decimal.TryParse(TxtChannelScourElev.Text, Declarations.ProjChannelScourElev) Then
            Declarations.ProjChannelScourElev = CSng(TxtChannelScourElev.Text)
        Else
            MsgBox(" Channel Scour Elevation is required and must be less than Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        ' Equal values pass this check, since only the Else branch acts.
        If Declarations.ProjChannelScourElev <= Declarations.ProjElevation Then
        Else
            MsgBox(" Channel Scour Elevation must be less than Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        'Local scour (casing) elevation
        If Decimal.TryParse(TxtLocalScour.Text, Declarations.ProjLocalScour) Then
            Declarations.ProjLocalScour = CSng(TxtLocalScour.Text)
        Else
            MsgBox(" Local Scour \ Casing  Elevation is required and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If
        ' Local scour must be at or below both the datum and the channel scour. With channel scour
        ' −5, a local scour of −4 passes this datum check but fails the next one.
        If Declarations.ProjLocalScour <= Declarations.ProjElevation Then
        Else
            MsgBox(" Local Scour must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If
        If Declarations.ProjLocalScour <= Declarations.ProjChannelScourElev Then
        Else
            MsgBox(" Local Scour must be less than or equal to Channel Scour Elevation. ", vbCritical, " Data Entry Message")
            Exit Sub
        End If


        ' Elevation(i) = datum − depth. For example, datum 12.5 and depth 40 give −27.5.
        ' SI and mV depths are still in metres here, so they are taken in feet for the check.
        ReDim Declarations.Elevation(0 To NumOfLines)

        For i = 0 To NumOfLines
            ' For Units 0 or 2 the depth is divided by 0.3048. For example, datum 12.5 and a depth
            ' of 3 m give 3 / 0.3048 ≈ 9.84 ft and an elevation of about 2.66.
            Declarations.Elevation(i) = Declarations.ProjElevation - Declarations.Depth(i) / If(Units = 1, 1, 0.3048)
        Next i

        'compare lowest elevation value to elevations input by user
        If Declarations.Elevation(NumOfLines) <= Declarations.ProjWaterTable And Declarations.Elevation(NumOfLines) <= Declarations.ProjGroundSurfElev _
            And Declarations.Elevation(NumOfLines) <= Declarations.ProjChannelScourElev And Declarations.Elevation(NumOfLines) <= Declarations.ProjLocalScour Then
        Else
            ' The row at NumOfLines is taken as the deepest, and every entered elevation must be
            ' at or above it. With datum 0 and a last depth of 30 ft the deepest elevation is −30,
            ' so a water table of −35 fails with this message, which shows the first-row and
            ' last-row elevations.
            MsgBox(" Based on the Datum elevation entered, the range of values is " & Declarations.Elevation(0) & " to " & Declarations.Elevation(NumOfLines) & _
                  ". One or more of the elevation or scour numbers are not within range.          Please revise", vbCritical, " Data Entry Message")
            Exit Sub
        End If

        ' For mV data, FrmConeFactors is shown modally. On this path the sub neither hides this
        ' form nor opens FrmPlotData.
        If Units = 0 Then
            'values are in mV
            FrmConeFactors.ShowDialog()
        ElseIf Units = 2 Then
            'values are in Mpa and meters
            For i = 0 To NumOfLines
                ' The arrays are converted in place: depth from metres to feet, and tip, sleeve,
                ' u1 and u2 multiplied by 10.44. For example, 3 m becomes about 9.84 and a 2 MPa
                ' tip becomes 20.88.
                Declarations.Depth(i) = CSng(Declarations.Depth(i) / 0.3048)
                Declarations.TipReading(i) = CSng(Declarations.TipReading(i) * 10.44)
                Declarations.SleeveReading(i) = CSng(Declarations.SleeveReading(i) * 10.44)
                Declarations.u1(i) = CSng(Declarations.u1(i) * 10.44)
                Declarations.u2(i) = CSng(Declarations.u2(i) * 10.44)
            Next

            ' After the in-place conversion, Units is set to English so a later Plot click does
            ' not convert the arrays a second time. The SI radio button still shows as checked.
            Units = 1 ' English
            'close form & show next form
            Me.Visible = False
            ' The form is hidden rather than closed, so its entered values remain if it is shown
            ' again. FrmPlotData opens without blocking.
            FrmPlotData.Show()
        Else

            'close form & show next form
            Me.Visible = False
            FrmPlotData.Show()
        End If

    End Sub

    Private Sub CmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAbout.Click

        'Displays FrmAbout
        FrmAbout.ShowDialog()

    End Sub
    ''' <summary>
    ''' Disposes this form before ending the application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'End the program
        Me.Dispose()
        Application.Exit()

    End Sub
    ''' <summary>
    ''' Maps the chosen format to the number of columns ReadFile expects, then reads the file. For
    ''' Piezocone with a StrPorePressure that matches none of the four codes, NumOfCols keeps its
    ''' previous value.
    ''' </summary>
    Sub OpenFileMain()

        'Reads in the file selected

        'Determine Number of columns in file
        'Standard file format = 3
        'Piezocone = u2only = 4, u1only = 4, both = 5
        'Fugro File = 7, Vertek File = 6
        If Declarations.FileFormat = 0 Then
            NumOfCols = 3
        ElseIf FileFormat = 2 Then
            NumOfCols = 7
        ElseIf FileFormat = 1 Then
            If Declarations.StrPorePressure = "U2" Or Declarations.StrPorePressure = "U1" Then
                NumOfCols = 4
            ElseIf Declarations.StrPorePressure = "U2U1" Or Declarations.StrPorePressure = "U1U2" Then
                NumOfCols = 5
            End If
        ElseIf FileFormat = 3 Then
            NumOfCols = 6

        End If

        ReadFile()
    End Sub
    ''' <summary>
    ''' Standard files use whatever title-line count the user picks, so the combo is enabled again
    ''' after Fugro or Vertek locked it.
    ''' </summary>
    Private Sub RadioStandard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioStandard.CheckedChanged

        If RadioStandard.Checked = True Then

            Declarations.FileFormat = 0

            ComboTitleLines.Enabled = True
            CmdOpenFile.Enabled = True
            CmdOpenFile.Focus()

        End If

    End Sub

    ''' <summary>
    ''' FrmPorePressureChoice is modal, so StrPorePressure is chosen before the Open button can be
    ''' used. OpenFileMain and ReadFile depend on that choice.
    ''' </summary>
    Private Sub RadioPiezocone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioPiezocone.CheckedChanged

        If RadioPiezocone.Checked = True Then
            Declarations.FileFormat = 1

            FrmPorePressureChoice.ShowDialog()


            ComboTitleLines.Enabled = True
            CmdOpenFile.Enabled = True
            CmdOpenFile.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Fugro files always have 14 header lines. Setting SelectedItem raises SelectedIndexChanged,
    ''' which updates NumTitleLines, and the combo is then locked so the count stays matched to
    ''' ReadFile's header checks.
    ''' </summary>
    Private Sub RadioFugro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioFugro.CheckedChanged

        If RadioFugro.Checked = True Then

            Declarations.FileFormat = 2
            If ComboTitleLines.SelectedItem = "14" Then
            Else
                ComboTitleLines.SelectedItem = "14"

            End If
            ComboTitleLines.Enabled = False
            ' Checking English runs RadioEnglish_CheckedChanged, setting Units to 1 for this
            ' format.
            RadioEnglish.Checked = True

            CmdOpenFile.Enabled = True
            CmdOpenFile.Focus()

        End If

    End Sub
    ''' <summary>
    ''' Vertek files always have 22 header lines. The combo is forced to that count and locked, and
    ''' units are set to English, as for Fugro.
    ''' </summary>
    Private Sub RadioVertek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioVertek.CheckedChanged

        If RadioVertek.Checked = True Then

            Declarations.FileFormat = 3
            If ComboTitleLines.SelectedItem = "22" Then
            Else
                ComboTitleLines.SelectedItem = "22"
            End If
            ComboTitleLines.Enabled = False
            RadioEnglish.Checked = True

            CmdOpenFile.Enabled = True
            CmdOpenFile.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Checks the text as it is typed. Nothing is checked until there are at least two characters,
    ''' so "-" or "5" alone stays. Text that is not numeric is cleared, as is any value with more
    ''' than two decimals or above 999.999. Negative values are allowed. Clearing the box re-enters
    ''' this handler with empty text, which passes untouched.
    ''' </summary>
    Private Sub TxtElevation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtElevation.TextChanged
        'handle user error with number format: 000.00, required field
        'Elevation is required

        Dim xArray As Array

        If TxtElevation.Text.Length > 1 Then
            If IsNumeric(TxtElevation.Text) Then

                If TxtElevation.Text.Length > 0 Then
                    ' With Option Strict Off the string "." converts to a Char separator. "12.345"
                    ' splits into "12" and "345", and three decimals are rejected.
                    xArray = TxtElevation.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Datum Elevation can only have 2 decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TxtElevation.Clear()
                            Exit Sub
                        End If
                    End If

                    ' "1000" is cleared, while "999.99" is kept.
                    If CSng(TxtElevation.Text) > 999.999 Then
                        MsgBox(" Datum Elevation can not be greater than 999.99. ", vbCritical, " Data Entry Message")
                        TxtElevation.Clear()
                    End If

                End If

            Else
                TxtElevation.Clear()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same rules as the datum handler: checks start at two characters, text that is not numeric is
    ''' cleared, and at most two decimals and 999.999 are allowed.
    ''' </summary>
    Private Sub TxtWaterTable_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWaterTable.TextChanged
        'handle user error with number format: 000.00, required field
        'WaterTable is required

        Dim xArray As Array

        If TxtWaterTable.Text.Length > 1 Then
            If IsNumeric(TxtWaterTable.Text) Then
                If TxtWaterTable.Text.Length > 0 Then
                    xArray = TxtWaterTable.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Depth to Water Table can only have 2 decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TxtWaterTable.Clear()
                            Exit Sub
                        End If
                    End If

                    If CSng(TxtWaterTable.Text) > 999.999 Then
                        MsgBox(" Depth to Water Table can not be greater than 999.99. ", vbCritical, " Data Entry Message")
                        TxtWaterTable.Clear()
                    End If

                End If
            Else
                TxtWaterTable.Clear()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same two-decimal and 999.999 limits as the other elevation boxes. The comparison with the
    ''' datum happens only in CmdPlot_Click.
    ''' </summary>
    Private Sub TxtGroundElev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroundElev.TextChanged
        'handle user error with number format: 000.00, required field
        'GroundElev is required

        Dim xArray As Array

        If TxtGroundElev.Text.Length > 1 Then
            If IsNumeric(TxtGroundElev.Text) Then
                If TxtGroundElev.Text.Length > 0 Then
                    xArray = TxtGroundElev.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Ground Surface Elevation can only have 2 decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TxtGroundElev.Clear()
                            Exit Sub
                        End If
                    End If

                    If CSng(TxtGroundElev.Text) > 999.999 Then
                        MsgBox(" Ground Surface Elevation can not be greater than 999.99. ", vbCritical, " Data Entry Message")
                        TxtGroundElev.Clear()
                    End If

                End If
            Else
                TxtGroundElev.Clear()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Same format rules as the other elevation boxes, applied to the channel scour entry.
    ''' </summary>
    Private Sub TxtChannelScourElev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChannelScourElev.TextChanged
        'handle user error with number format: 000.00, required field
        'Channel scour elevation is required


        Dim xArray As Array

        If TxtChannelScourElev.Text.Length > 1 Then
            If IsNumeric(TxtChannelScourElev.Text) Then
                If TxtChannelScourElev.Text.Length > 0 Then
                    xArray = TxtChannelScourElev.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Bridge Scour Elevation can only have 2 decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TxtChannelScourElev.Clear()
                            Exit Sub
                        End If
                    End If

                    If CSng(TxtChannelScourElev.Text) > 999.999 Then
                        MsgBox(" Bridge Scour Elevation can not be greater than 999.99. ", vbCritical, " Data Entry Message")
                        TxtChannelScourElev.Clear()
                    End If

                End If
            Else
                TxtChannelScourElev.Clear()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Same format rules as the other elevation boxes, applied to the local scour entry.
    ''' </summary>
    Private Sub TxtLocalScour_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLocalScour.TextChanged
        'handle user error with number format: 000.00, required field
        'Local scour elevation is required


        Dim xArray As Array

        If TxtLocalScour.Text.Length > 1 Then
            If IsNumeric(TxtLocalScour.Text) Then
                If TxtLocalScour.Text.Length > 0 Then
                    xArray = TxtLocalScour.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Local Scour can only have 2 decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TxtLocalScour.Clear()
                            Exit Sub
                        End If
                    End If

                    If CSng(TxtLocalScour.Text) > 999.999 Then
                        MsgBox(" Local Scour can not be greater than 999.99. ", vbCritical, " Data Entry Message")
                        TxtLocalScour.Clear()
                    End If

                End If
            Else
                TxtLocalScour.Clear()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads the whole file into Depth, TipReading, SleeveReading, u1 and u2. For Vertek or Fugro
    ''' with header import, one pass checks the column header line and a second pass fills the
    ''' project boxes. The file is then reopened, NumTitleLines lines are skipped, and each
    ''' remaining line is split and stored by NumOfCols, with negative readings replaced. Any
    ''' runtime error, such as a field that is not a number, too few fields, a locked file or more
    ''' than 7 columns, lands in ReadFile_Error.
    ''' </summary>
    Public Sub ReadFile()

        Dim i As Object

        ' Records whether any negative reading was replaced. It only selects the longer success
        ' message.
        Dim ZeroDepthFlag As Boolean = False

        On Error GoTo ReadFile_Error

        Dim LineCount As Short = 0
        Dim line1 As Object

        ' Shows a wait cursor during the read. The success and error endings both restore the
        ' default cursor.
        Cursor.Current = Cursors.WaitCursor

        FileOpen(InFileNum, InFileName, OpenMode.Input)

        If Declarations.FileFormat = 3 And blnHeader = True Then
            ClearProjInfo()

            ' First Vertek pass: reads all 22 header lines but checks only the twentieth, which
            ' must be the exact column header. A mismatch closes the file, sets ErrStatus True and
            ' returns, so Plot stays disabled.
            For i = 1 To Declarations.NumTitleLines
                DataInColumn = LineInput(Declarations.InFileNum)
                Select Case i


                    Case 20
                        If DataInColumn.StartsWith("Depth") Then
                            If DataInColumn = "Depth,Tip Stress UNC,Tip COR,Sleeve Stress,Pore Pressure" Then
                            Else
                                MsgBox("Vertek file format was chosen, however the order of the data columns appear to be incorrect.  Please check line 20 column order and headers are exactly Depth,Tip Stress,Tip COR, Sleeve Stress," & vbTab & "Pore Pressure.", MsgBoxStyle.Critical, "Open File Error")
                                FileClose(InFileNum)
                                ErrStatus = True
                                Exit Sub
                            End If
                        Else
                            MsgBox("Vertek file format was chosen, however the order of the header lines appears to be incorrect.  Please check there are 22 header lines before data values start and the order of the header lines matches the provided Vertek example file.", MsgBoxStyle.Critical, "Open File Error")
                            FileClose(InFileNum)
                            ErrStatus = True
                            Exit Sub
                        End If
                End Select
            Next
            ' LineInput only reads forward, so the file is closed and reopened to start again at
            ' the first header line.
            FileClose(Declarations.InFileNum)

            'open file and skip title lines
            FileOpen(Declarations.InFileNum, Declarations.InFileName, OpenMode.Input)

            Dim ArrayCheck As String()


            For i = 1 To Declarations.NumTitleLines
                DataInColumn = LineInput(Declarations.InFileNum)
                ' ArrayCheck(1) is the text after the first comma; for example, "PROJECT,Bridge 5"
                ' gives "Bridge 5". A matched line with no comma raises an index error that lands
                ' in ReadFile_Error.
                ArrayCheck = DataInColumn.Split(",")

                Select Case i
                    ' The TEST line is required and stops the read when it is missing. The other
                    ' lines fill a box only when their prefix matches, and otherwise the box stays
                    ' cleared by ClearProjInfo.
                    Case 4
                        If DataInColumn.StartsWith("TEST") Then
                            TxtStation.Text = ArrayCheck(1)
                        Else
                            MsgBox("Vertek file format was chosen, however the order of the header lines appears to be incorrect.  Please check there are 22 header lines before data values start and the order of the header lines matches the provided Fugro example file.", MsgBoxStyle.Critical, "Open File Error")
                            FileClose(InFileNum)
                            ErrStatus = True
                            Exit Sub
                        End If

                    Case 5
                        If DataInColumn.StartsWith("OPERATOR") Then
                            TxtOperator.Text = ArrayCheck(1)
                            ' "OPERATOR,name,42" gives "name ,42". With four fields, the fourth
                            ' field is appended instead of the third.
                            If ArrayCheck.Length = 3 Then ' operator name and ID separated by a comma
                                TxtOperator.Text = TxtOperator.Text & " ," & ArrayCheck(2)
                            ElseIf ArrayCheck.Length = 4 Then ' operator name and ID separated by a comma and trailing comma
                                TxtOperator.Text = TxtOperator.Text & " ," & ArrayCheck(3)
                            End If
                        End If
                    Case 6
                        If DataInColumn.StartsWith("PROJECT") Then
                            TxtTitle.Text = ArrayCheck(1)
                        End If
                    Case 8
                        If DataInColumn.StartsWith("LOCATION") Then
                            TxtLocation.Text = ArrayCheck(1)
                        End If
                    Case 9
                        If DataInColumn.StartsWith("COMMENTS") Then
                            TxtComment.Text = ArrayCheck(1)
                        End If
                    Case 10
                        If DataInColumn.StartsWith("DATE") Then
                            TxtDate.Text = ArrayCheck(1)
                        End If
                    Case 12
                        ' The two fields after GPS go to latitude and longitude in that order.
                        If DataInColumn.StartsWith("GPS") Then
                            TxtLat.Text = ArrayCheck(1)
                            TxtLon.Text = ArrayCheck(2)
                        End If
                    Case 13
                        If DataInColumn.StartsWith("CLIENT") Then
                            TxtCompany.Text = ArrayCheck(1)
                        End If
                    Case 18
                        If DataInColumn.StartsWith("PROBE") Then
                            TxtProbeSerial.Text = ArrayCheck(1)
                        End If
                End Select
            Next
        End If

        ' The file is reopened here whichever branch ran above, so the Fugro pass and the data
        ' pass both start from the first line.
        FileClose(InFileNum)
        'open file and skip title lines
        FileOpen(InFileNum, InFileName, OpenMode.Input)

        ' The Fugro check uses StartsWith, so extra columns after Pore Pressure are accepted,
        ' unlike the exact Vertek match.
        If Declarations.FileFormat = 2 And blnHeader = True Then
            ClearProjInfo()


            For i = 1 To Declarations.NumTitleLines
                DataInColumn = LineInput(Declarations.InFileNum)
                Select Case i


                    Case 13
                        If DataInColumn.StartsWith("Depth") Then
                            If DataInColumn.StartsWith("Depth,Tip,Friction,Pore Pressure") Then
                            Else
                                MsgBox("Fugro file format was chosen, however the order of the data columns appear to be incorrect.  Please check column order matches Depth, Tip, Friction, Pore Pressure.", MsgBoxStyle.Critical, "Open File Error")
                                FileClose(InFileNum)
                                ErrStatus = True
                                Exit Sub
                            End If


                        Else
                            MsgBox("Fugro file format was chosen, however the order of the header lines appears to be incorrect.  Please check there are 14 header lines before data values start and the order of the header lines matches the provided Fugro example file.", MsgBoxStyle.Critical, "Open File Error")
                            FileClose(InFileNum)
                            ErrStatus = True
                            Exit Sub

                        End If

                End Select
            Next
            FileClose(Declarations.InFileNum)

            'open file and skip title lines
            FileOpen(Declarations.InFileNum, Declarations.InFileName, OpenMode.Input)


            For i = 1 To Declarations.NumTitleLines
                DataInColumn = LineInput(Declarations.InFileNum)
                Dim ArrayCheck As String()
                ArrayCheck = DataInColumn.Split(",")
                Select Case i


                    Case 2
                        If DataInColumn.StartsWith("Client") Then
                            TxtCompany.Text = ArrayCheck(1)
                        End If
                    Case 3
                        If DataInColumn.StartsWith("Operator") Then
                            ' Substring(9) drops "Operator" and the character after it, then Trim
                            ' removes spaces. For example, "Operator: J. Doe" gives "J. Doe", and
                            ' commas in the name are kept.
                            TxtOperator.Text = Trim(DataInColumn.Substring(9))
                        End If

                    Case 4
                        If DataInColumn.StartsWith("Cone") Then
                            TxtProbeSerial.Text = ArrayCheck(1)
                        End If

                    Case 5
                        If DataInColumn.StartsWith("Location") Then
                            TxtLocation.Text = ArrayCheck(1)
                        End If

                    Case 6
                        If DataInColumn.StartsWith("Job") Then
                            TxtTitle.Text = ArrayCheck(1)
                        End If
                    Case 7
                        If DataInColumn.StartsWith("CPT") Then
                            TxtStation.Text = ArrayCheck(1)
                        End If
                    Case 8
                        If DataInColumn.StartsWith("Test") Then
                            TxtDate.Text = ArrayCheck(1)
                        End If
                End Select
            Next
        End If

        FileClose(InFileNum)

        'open file and skip title lines
        FileOpen(InFileNum, InFileName, OpenMode.Input)

        ' These title lines are skipped for every format, including header lines already read by
        ' the passes above.
        For TitleLine As Integer = 1 To Declarations.NumTitleLines
            DataInColumn = LineInput(Declarations.InFileNum)
        Next
        ' skips the title lines in the file so that data is in the correct lines for reading


        'initializes variables
        System.Array.Clear(Depth, 0, Depth.Length)
        ' Clearing stops rows from an earlier file from lingering past the new data. The arrays
        ' are not resized here, so a file with more rows than Depth holds raises an index error
        ' and lands in ReadFile_Error.
        System.Array.Clear(TipReading, 0, TipReading.Length)
        System.Array.Clear(SleeveReading, 0, SleeveReading.Length)
        System.Array.Clear(u1, 0, u1.Length)
        System.Array.Clear(u2, 0, u1.Length)

        Do While Not EOF(InFileNum) 'loop to end of file
            'do until read in all data lines

            'need to handle delimiters are spaces or commas
            Dim sPattern As String = "\s+"

            Dim reg As Regex = New Regex(sPattern)

            Dim sLine As String = Trim(LineInput(Declarations.InFileNum))

            Dim sModify As String
            '4/24/2015 - corrected reading of delimited values
            'excel creates two files, one with decimal (.) and 
            'other with comma (,) 2 different files

            'Since a tab or space delimited file has no commas in it,
            'the reading is based on the type of delimiters used. If there is ,(comma), use comma as the delimiters
            'else use space as the delimiters
            If sLine.Contains(",") Then
                sModify = sLine
            Else
                sModify = reg.Replace(sLine, ",")
            End If


            ' A blank line gives one empty field, and CSng of it raises an error that lands in
            ' ReadFile_Error.
            Dim myArray() As String = sModify.Split(",")

            ' Only the listed field indexes are read, so extra trailing fields on a line are
            ' ignored.
            Select Case NumOfCols
                Case 3
                    'standard file 
                    Depth(LineCount) = CSng(Trim(myArray(0)))
                    TipReading(LineCount) = CSng(Trim(myArray(1)))
                    SleeveReading(LineCount) = CSng(Trim(myArray(2)))

                    LineCount += 1 'increment number of lines read

                Case 4
                    'u2only OR u1only file


                    If Declarations.StrPorePressure = "U2" Then


                        Depth(LineCount) = CSng(Trim(myArray(0)))
                        TipReading(LineCount) = CSng(Trim(myArray(1)))
                        SleeveReading(LineCount) = CSng(Trim(myArray(2)))
                        u2(LineCount) = CSng(Trim(myArray(3)))

                        LineCount += 1
                    End If

                    If Declarations.StrPorePressure = "U1" Then

                        'need only u1
                        Depth(LineCount) = CSng(Trim(myArray(0)))
                        TipReading(LineCount) = CSng(Trim(myArray(1)))
                        SleeveReading(LineCount) = CSng(Trim(myArray(2)))
                        u1(LineCount) = CSng(Trim(myArray(3)))
                        LineCount += 1
                    End If

                ' The code picks which of the last two columns is u2 and which is u1: "U2U1" reads
                ' u2 first, "U1U2" reads u1 first.
                Case 5
                    'contains both u1 and u2 reading
                    If Declarations.StrPorePressure = "U2U1" Then

                        Depth(LineCount) = CSng(Trim(myArray(0)))
                        TipReading(LineCount) = CSng(Trim(myArray(1)))
                        SleeveReading(LineCount) = CSng(Trim(myArray(2)))
                        u2(LineCount) = CSng(Trim(myArray(3)))
                        u1(LineCount) = CSng(Trim(myArray(4)))
                        LineCount += 1
                    End If

                    If Declarations.StrPorePressure = "U1U2" Then

                        Depth(LineCount) = CSng(Trim(myArray(0)))
                        TipReading(LineCount) = CSng(Trim(myArray(1)))
                        SleeveReading(LineCount) = CSng(Trim(myArray(2)))
                        u1(LineCount) = CSng(Trim(myArray(3)))
                        u2(LineCount) = CSng(Trim(myArray(4)))
                        LineCount += 1
                    End If

                Case 6
                    'Verteks format - need only 6 columns
                    'This file contains cone calibration constants in row 2 with a time entry in column 1
                    'SO ignore row 2 data
                    If IsNumeric(myArray(0)) Then
                        Depth(LineCount) = CSng(Trim(myArray(0)))
                        TipReading(LineCount) = CSng(Trim(myArray(1)))
                        SleeveReading(LineCount) = CSng(Trim(myArray(3)))
                        u2(LineCount) = CSng(Trim(myArray(4)))
                        LineCount += 1
                    Else
                        GoTo SkipLine
                    End If


                Case 7
                    'Fugro Format
                    Depth(LineCount) = CSng(Trim(myArray(0)))
                    TipReading(LineCount) = CSng(Trim(myArray(1)))
                    SleeveReading(LineCount) = CSng(Trim(myArray(2)))
                    u2(LineCount) = CSng(Trim(myArray(3)))
                    LineCount += 1
                    'Column 4, 5 & 6 zeros printed on the right-hand side of main body of data.  They should be ignored and skipped.
                Case > 7
                    'Error Opening File
                    GoTo ReadFile_Error
                Case Else
                    'Add additional formats as needed

            End Select
SkipLine:
            'Fix error when reading Fugro data - negative values for tip or sleeve
            'need to check value read in Tip reading is not negative
            'if so overwrite with a small value (0.1 works in Plotting routine)
            If TipReading(LineCount - 1) < 0 Then
                ' These checks look at LineCount − 1, the row just stored. For example, a tip of
                ' −0.5 becomes 0.1 and a u2 of −2 becomes 0.01.
                TipReading(LineCount - 1) = 0.1
                ZeroDepthFlag = True
            End If
            'need to check value read in Sleeve reading is not negative
            'if so overwrite with a small value (0.01 works in Plotting routine)
            If SleeveReading(LineCount - 1) < 0 Then
                SleeveReading(LineCount - 1) = 0.01
                ZeroDepthFlag = True
            End If
            'positive u2 is pore water pressure down below the ground line, so u2 will always be a positive number
            'all other u1 & u2 corrections are dependent on a positive u2 
            If u2(LineCount - 1) < 0 Then
                u2(LineCount - 1) = 0.01
                ZeroDepthFlag = True
            End If
            If u1(LineCount - 1) < 0 Then
                u1(LineCount - 1) = 0.01
                ZeroDepthFlag = True
            End If

        Loop

        FileClose(InFileNum)

        Cursor.Current = Cursors.Default

        'file successfully opened
        NumOfLines = LineCount - 1
        ' With 250 data rows, LineCount ends at 250 and NumOfLines at 249. The Declarations copy
        ' lets other forms use the same last index.
        Declarations.NumOfLines = NumOfLines

        If Not ZeroDepthFlag Then
            line1 = "Cone Data File: " & InFileName & _
                vbCrLf & _
                " was successfully opened. " & vbCrLf & _
                " Total Number of Lines = " & NumOfLines
        Else
            line1 = "Cone Data File: " & InFileName & _
                vbCrLf & _
                " was successfully opened. " & vbCrLf & _
                " Total Number of Lines = " & NumOfLines & "." & vbCrLf & _
                 "Negative data values were replaced with 0.1 for tip readings, 0.01 for sleeve readings and 0.01 for pressure readings."

        End If

        line1 = MsgBox(line1, vbInformation, " Data Import from Text File")

        ' This is the only place that sets success, which lets OpenFileMenu enable Plot.
        Declarations.ErrStatus = False
        Exit Sub

' Every runtime error after On Error lands here. The file is closed so its number can be reused,
' and ErrStatus True keeps Plot disabled.
ReadFile_Error:
        FileClose(InFileNum)
        MsgBox("Could not read data from file.  Please check that there are no incomplete data lines, that you chose the correct number of title lines or that the file is not open in another softwre program.", MsgBoxStyle.Critical, "Open File Error")
        Declarations.ErrStatus = True
        Cursor.Current = Cursors.Default


    End Sub


    ''' <summary>
    ''' Clears only the project text boxes. Declarations keeps its values until the next Plot click
    ''' copies the boxes.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'clear out project information
        ClearProjInfo()

    End Sub
    ''' <summary>
    ''' Clears the twelve project text boxes but not the elevations or the net area ratio. ReadFile
    ''' calls it before a header import, so fields missing from the file end up blank.
    ''' </summary>
    Private Sub ClearProjInfo()
        'resets project info

        TxtProject.Clear()
        TxtTitle.Clear()
        TxtDate.Clear()
        TxtStation.Clear()
        TxtOffset.Clear()
        TxtLocation.Clear()
        TxtCompany.Clear()
        TxtProbeSerial.Clear()
        TxtOperator.Clear()
        TxtLat.Clear()
        TxtLon.Clear()
        TxtComment.Clear()

    End Sub

    ''' <summary>
    ''' Clears the five elevation and scour boxes; CmdPlot_Click will then refuse to run until all
    ''' five are filled again.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        'clears out the elevation and scour values
        TxtElevation.Clear()
        TxtWaterTable.Clear()
        TxtGroundElev.Clear()
        TxtChannelScourElev.Clear()
        TxtLocalScour.Clear()

    End Sub

    ''' <summary>
    ''' These values pass every CmdPlot_Click check: ground 0 is not above datum 0, and local scour
    ''' −10 is not above channel scour −10.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        'fill info in with test info
        TxtElevation.Text = CStr(0)
        TxtWaterTable.Text = CStr(-10)
        TxtGroundElev.Text = CStr(0)
        TxtChannelScourElev.Text = CStr(-10)
        TxtLocalScour.Text = CStr(-10)

    End Sub

    ''' <summary>
    ''' Shows FrmBent without blocking this form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Geolog data entry
        FrmBent.Show()

    End Sub

    ''' <summary>
    ''' Shown modally, so this form waits until it is closed.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        FrmFileFormats.ShowDialog()

    End Sub

    Private Sub TxtNetAreaRatio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetAreaRatio.TextChanged


    End Sub

    ''' <summary>
    ''' Turns a percentage into a fraction; for example, "25" stores 0.25 and "12.5" stores 0.125.
    ''' Text that is not numeric is cleared, as is any value with more than two decimals or above
    ''' 100. 100 itself stores 1.0.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged

        ' saves the value of scour reduction factor
        'handle user error with number format: 000.00, required field
        'RF_SCOUR is required
        Dim RF_Scour As Single
        Dim xArray As Array

        ' An empty box, which is what a refused entry leaves, stores no reduction, as before any
        ' entry.
        Declarations.RF_Scour = 0
        If TextBox7.Text.Length > 0 Then
            If IsNumeric(TextBox7.Text) Then

                RF_Scour = CSng(TextBox7.Text)
                RF_Scour = CSng(RF_Scour / 100)

                ' The value is stored before the format checks below. If a check then clears the
                ' box, this handler runs again with empty text and resets the value to 0, so an
                ' entry such as "150" or "12.345" leaves no reduction.
                Declarations.RF_Scour = RF_Scour

                If TextBox7.Text.Length > 0 Then
                    xArray = TextBox7.Text.Split(".")

                    If xArray.Length > 1 Then
                        If xArray(1).ToString.Length > 2 Then
                            MsgBox(" Reduction factor can only have 2 Decimal places (format 000.00). ", vbCritical, " Data Entry Message")
                            TextBox7.Clear()
                            Exit Sub
                        End If
                    End If

                    If CSng(TextBox7.Text) > 100 Then
                        MsgBox("Reduction factor can't be greater than 100% ", vbCritical, " Data Entry Message")
                        TextBox7.Clear()
                    End If
                End If

            Else
                TextBox7.Clear()
            End If

        End If

    End Sub

    Private Sub ToolTip2_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip2.Popup
    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ToolTip1.Popup

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub
End Class
