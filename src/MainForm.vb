Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports System.Deployment.Application
Imports System.Security.AccessControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Arrays for storing controls

    'Serial Com Variables
    Public indata As String 'Variable for serial data from device

    'Device Information Variables
    Public devBrand As String 'Devices Manufacturer
    Public devModel As String 'Device Model
    Public devSerial As String 'Device SN
    Public devFW As String 'Devices Firmware
    Public devFPGA As String 'Devices FPGA
    ''' <summary>
    ''' A Byte holds 0 to 255. With VB's default overflow checking, a result outside that range,
    ''' such as 0 - 1, throws an OverflowException instead of wrapping. The form declares controls
    ''' for only eight channels, suffixes 1 to 8, so a count above 8 has no matching boxes.
    ''' </summary>
    Public ChCount As Byte 'Holds number of channels on instrument
    Public devDispFW As String 'Holds verison devices firmware for version number display

    'GUI Related Global Variables
    Dim keyLockStat As Boolean 'Stores keylock/unlock status, toggle button
    Dim runStat As Boolean 'Stores run status, toggle button, run = enable
    Dim CountStatus As Boolean 'Stores Pusle counter on/off status
    ''' <summary>
    ''' Integer tops out at 2,147,483,647. Incrementing past it throws an OverflowException under
    ''' default checking.
    ''' </summary>
    Dim currTime As Integer 'Stores current time from timer
    ''' <summary>
    ''' The Byte range of 0 to 255 and its overflow behaviour apply here too.
    ''' </summary>
    Dim Maxmem As Byte 'Max number of memories
    Dim devOpt As Integer 'Get and stores device options
    ''' <summary>
    ''' These arrays are declared without a size, so they stay Nothing until ReDim or an assignment
    ''' gives them one. Indexing them before that throws a NullReferenceException.
    ''' </summary>
    Dim OutputType() As String 'Stores device output type from options

    Dim retrigModeStat As Boolean 'Retrigger mode status (true = on)

    Private components As System.ComponentModel.IContainer

End Class
