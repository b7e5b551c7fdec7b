Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, when disposing is True. The
        ' finalizer path must not touch other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the window handle is released even when components
        ' is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' StreamWriter buffers its output, so captured lines reach the disk only after Flush, Close or
    ''' Dispose.
    ''' </summary>
    Dim captureFile As StreamWriter
    Dim captureFileName As String = ""
    ''' <summary>
    ''' A bare file name resolves against the process working directory, not the folder holding the
    ''' executable.
    ''' </summary>
    Dim currentcapturefile As String = "logfile1.txt"

    ' These variables maintain the codes to the graph (chart) as well as the readings of the sensor.
    Public PmodeSeries As New Series
    ''' <summary>
    ''' A Series draws nothing until it is added to Chart1.Series, and a Series object can belong to
    ''' only one chart's collection at a time.
    ''' </summary>
    Public SmodeSeries As New Series
    Public ModeDifferenceSeries As New Series
    Public HeaterSeries As New Series
    'Input range for graphs
    Public PmodeRange As Double = 5.0
    Public SmodeRange As Double = 5.0
    Public ModeDifferenceRange As Double = 5.0
    Public HeaterRange As Double = 100.0
    Public StateRange As Double = 10.0

    'Variables for creating and processing FFT graphs
    Public fftSeries As New Series
    Public fftSeries2 As New Series
    ''' <summary>
    ''' Unsigned, so decrementing below zero throws OverflowException instead of going negative.
    ''' </summary>
    Public chartcounter As ULong
    Dim FFTdone As Boolean = True
    'queues to establish the mailbox with another thread
    Public graphQueuexPmode As New Queue
    Public graphQueuexSmode As New Queue
    Public graphQueuexModeDifference As New Queue
    Public graphQueuexHeater As New Queue
    Public graphQueueyPmode As New Queue
    Public graphQueueySmode As New Queue
    Public graphQueueyModeDifference As New Queue
    Public graphQueueyHeater As New Queue

    'Menu Variables 
    Private menuItems As New List(Of MenuItem) 'used to add and remove items from the menu
    Private myMenuItemfinish As New MenuItem("&Finish") 'quit menu item
    Private myMenuItemLogFile As New MenuItem("&Open Log File") 'Log file menu item
    Private myMenuItemUSBPort As New MenuItem("&USB Port") 'USB menu item to open and close into USB mode. This is no longer needed
    Private myMenuItemCommand As New MenuItem("&Command") 'Command Submenu
    Private myMenuItemHelp As New MenuItem("&Help") 'Help Window Popup
    Private myMenuItemInformation As New MenuItem("&Information") 'Information Window
    Private myMenuItemAbout As New MenuItem("&About") 'About Window
    Private myMenuItemNew As New MenuItem("&New") 'New File
    Private myMenuItemUSBSubMenuCOMPorts As New MenuItem("&DummyText") 'COM Port Submenu
    Private mnuBar As New MainMenu 'Menu Bar used to hold menu items
    Private spDrLine As String = "" 'received text held until a line feed completes it

    Private spBuffer As String = "" 'buffer to temporarily store reading


    'Variables used to get the readings of Pmode, Smode, Mode Difference, and Heater
    Public zeropmodeAdjustment As Double = 0
    Public zerosmodeAdjustment As Double = 0
    Public zeroModeDifferenceAdjustment As Double = 0
    Public zeroheaterAdjustment As Double = 0
    Public Pmode As Double = 0
    Public Smode As Double = 0
    Public ModeDifference As Double = 0
    Public ModeDifferenceValue As Double = 0
    Public PreviousModeDifference As Double = 0
    Public ModeDifferenceChangeSignFlag As Integer = 0
    Public ModeDifferenceColor As Integer = 0
    Public Heater As Double = 0
    ''' <summary>
    ''' State and PreviousState both start at -1 so the first reading is compared against the same
    ''' starting value.
    ''' </summary>
    Public State As Integer = -1
    Public PreviousState As Integer = -1
    Public DisplayState As Integer = -1
    Public PreviousDisplayState As Integer = -1
    Public LockTime As Integer = 0
    Public Lockflag As Integer = 0
    Public TotalTime As Integer = 0

    'variables to get the values for the series y-value
    Public currentValue As Double = 0
    Public previousValue As Double = 0
    Public currentPmodeValue As Double = 0
    Public previousPmodeValue As Double = 0
    Public currentSmodeValue As Double = 0
    Public previousSmodeValue As Double = 0
    Public currentModeDifferenceValue As Double = 0
    Public previousModeDifferenceValue As Double = 0
    Public currentHeaterValue As Double = 0
    Public previousHeaterValue As Double = 0
    Private averagingValue As Double = 0
    Public displayValue As Double = 0


    ''' <summary>
    ''' Rebuilt from the FFT input; DFTMax tracks its largest entry so the plot can be scaled to it.
    ''' </summary>
    Private DFTValueList As New List(Of Double)

    Private averagingFromPreviousPmode As Double = 0 'Variables used to keep track of the running total needed in the calculation of a running average.
    Private averagingFromPreviousSmode As Double = 0
    Private averagingFromPreviousModeDifference As Double = 0
    Private averagingFromPreviousHeater As Double = 0
    ' These variables hold the output of the running average used to smooth the waveform being displayed 
    Public PmodeAverage As Double = 0
    Public PreviousPmodeAverage As Double = 0
    Public SmodeAverage As Double = 0
    Public PreviousSmodeAverage As Double = 0
    Public Dimension As Integer = 1024
    Public ModeDifferenceAverage As Double = 0
    Public PreviousModeDifferenceAverage As Double = 0
    Public HeaterAverage As Double = 0
    Public PreviousHeaterAverage As Double = 0
    Private averagingFromCurrentPmode As Double = 0
    Private averagingFromCurrentSmode As Double = 0
    Private averagingFromCurrentModeDifference As Double = 0
    Private averagingFromCurrentHeater As Double = 0

    Private DFTMax As Double = 0 'Variable to hold the maximum value of the DFT Values in the DFTValueList

    Public needsInitialZero As Integer = 0 'One if the values of the reference is currently being tracked one if not
    Private outerLoopCounter As Integer
    Private innerLoopCounter As Integer
    Public DifferenceValue As Double = 0
    Private CurrentREFCount As Long = 0
    Private PreviousREFCount As Long = 0
    Private CurrentMEASCount As Long = 0
    Private PreviousMEASCount As Long = 0
    Public ErrorFlag As Integer = 0
    Public SuspendFlag As Integer = 0

    Private MeasCountCorrection As ULong = 0
    Public PmodeCurrentValueCorrection As Double = 0
    Public SmodeCurrentValueCorrection As Double = 0
    Public ModeDifferenceCurrentValueCorrection As Double = 0
    Public HeaterCurrentValueCorrection As Double = 0
    ''' <summary>
    ''' Field initializers run in declaration order, so Dimension must stay declared above this
    ''' line. Moved below, it would still read 0 here and both counters would start at 0 instead of
    ''' 1024. Dimension must also stay non-negative: converting a negative Integer to ULong throws
    ''' OverflowException while the form is being constructed. Changing Dimension later does not
    ''' update either counter.
    ''' </summary>
    Private graphCount As ULong = Dimension 'This variable keeps track of the times that a value is stored in the buffer so the GUI knows when to graph again
    Private plotCount As ULong = Dimension  'This creates a queue that can handle more values than the time out of the serial port can empty. More values can be lost, if not.
    Public SuspendPmodeCurrentValue As Double = 0
    Public SuspendSmodeCurrentValue As Double = 0
    Public SuspendModeDifferenceCurrentValue As Double = 0
    Public SuspendHeaterCurrentValue As Double = 0
    Public previousserialnumber As ULong = 0
    ''' <summary>
    ''' ULong subtraction is overflow-checked by default in Visual Basic. A new serial number
    ''' smaller than previousserialnumber would throw rather than wrap, so a counter rollover has to
    ''' be handled before the two are subtracted.
    ''' </summary>
    Dim serialnumberdifference As ULong = 0 'Used to determine whether or not you have missed a serial number
    Public Wavelength As Double = 632.991372

    Public counter As Double = 0 'This variable is used in the sinewave simulation that is used in the absence of the hardware for those who are using the GUI to test new features.  It does nothing in the actual machine.
    Dim simulatedData As String
    Public EDEnabled As Integer = 1
    ''' <summary>
    ''' Created unsignaled, so WaitOne blocks until Set is called. Being a manual-reset event, it
    ''' stays signaled for every waiter until Reset is called.
    ''' </summary>
    Dim resetEvent As New Threading.ManualResetEvent(False)
    Public IgnoreCount As Integer = 0

    Dim incomingData As String


    Dim Capture_Flag As Integer = 0 'This variable is used to determine when you should capture by keeping track of when you have hit the capture button and set the range
    Dim Capture_Enable As Integer = 0 'This variable whether or not you have created a file that you can begin to store data in
    Dim range As Double = 0 'This is the range that the Y-Axis is set to when the GUI starts
    Dim ScrollRate As Integer = 1 'This variable is used to tell the chart how many data points to display
    Public MFLoaded As Integer = 0 'This variable lets the GUI know whether or not a ,mod file has been loaded
    Private heaterLEDLevel As Integer = 0
    Private gridLineSeconds As Double = 0


    Private zero As Double = 0    'This variable is used to zero out the plot

    Dim ClearCounter As Integer = 0  'This variable is used in a variable increment/decrement for time lock. 
    'It was programmed as a variable to handle a situation arising later.

    Dim DP32COMCounts As Integer = 0
    Dim DP32PRCCounts As Integer = 0
    Dim LowSpeedCode As Integer = 0
    Dim LowSpeedData As Integer = 0
    Dim FirmwareVersion As Integer = 0
    Dim FirmwareVersionSet As Integer = 0

    Dim SampleFrequency As Double = 61.25
    Dim SamplePeriod As Double = 1638.4
    Dim SimulationSamples As Integer = 15

    Dim build As Integer = 0
    Dim revision As Integer = 0
    Dim buildRevision As String
    Dim parts() As String
    Dim dateTimeOfBuild As String
    Public ParametersHaveChanged As Integer = 0 ' Flag to let background thread know when to update the SerialNumber and increases plot and graph count

    'Fault data traps for the Graphics
    Public LCBDataReadyFlag As Integer = 0

    Dim StateCommand As Integer = -1
    Dim DurationCommand As Integer = -1
    Dim LockValidCommand As Integer = -1
    Public labelx As Integer = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
