' Stand-in for the delay generator unit, for running the program where no unit is attached.
Imports System.Globalization

''' <summary>
''' Stand-in for the delay generator unit: not the unit's firmware. It keeps every setting that the
''' program reads or sends in memory and answers each command line as the program's code expects:
''' a query its value, a set "ok", a command or value it does not take "?1". Keywords and word
''' values are matched by their short form (MODE and MOD, CMODE and CMOD, BURST and BURS, ...).
''' </summary>
Public Class Unit
    Public ReadOnly Identity As String
    Private ReadOnly channels As Integer
    Private ReadOnly types As New List(Of String)
    Private ReadOnly is577 As Boolean
    Private ReadOnly slots As Integer
    Private ReadOnly displayFirmware As String

    ' Each setting's kind: "bool", "num", "int", or the words it takes, short forms; "num" after
    ' the words means a number too.
    Private ReadOnly kinds As New Dictionary(Of String, String)
    Private ReadOnly factory As New Dictionary(Of String, String)
    Private settings As Dictionary(Of String, String)
    Private ReadOnly memories As New Dictionary(Of Integer, Dictionary(Of String, String))

    ' Pulses counted so far, and the clock time they were counted up to.
    Private counted As Double
    Private countedTo As Double
    Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()

    ' The 577 answers its gate mode in long words.
    Private Shared ReadOnly longGateWords As New Dictionary(Of String, String) From {
        {"DIS", "DISABLE"}, {"PULS", "PULSEINH"}, {"OUTP", "OUTPUTINH"}, {"CHPU", "CHPULSEINH"}, {"CHOU", "CHOUTPUTINH"}}

    Public Sub New(modelOrIdentity As String, channelTypes As IList(Of String))
        Identity = If(modelOrIdentity.Contains(","), modelOrIdentity, "STAND-IN," & modelOrIdentity & ",0001,1.0-1.0")
        Dim fields() As String = Identity.Split(","c)
        Dim model As String = If(fields.Length > 1, fields(1), "")
        Dim count As Integer = 0
        If model.Contains("-") Then Integer.TryParse(model.Split("-"c)(1), count)
        channels = Math.Max(1, Math.Min(8, count))
        is577 = model.Contains("577")
        slots = If(is577, 16, 12)
        displayFirmware = If(fields.Length > 3, fields(3).Split("-"c)(0), "1.0")
        For ch As Integer = 1 To channels
            types.Add(If(channelTypes.Count = 0, "TZ50", channelTypes(Math.Min(ch, channelTypes.Count) - 1).ToUpperInvariant()))
        Next

        Define("PULS0:STAT", "bool", "0")
        Define("PULS0:PER", "num", "0.0001")
        Define("PULS0:MOD", "NORM SING BURS DCYC", "NORM")
        Define("PULS0:BCO", "int", "4")
        Define("PULS0:PCO", "int", "3")
        Define("PULS0:OCO", "int", "2")
        ' The 577 takes a reference clock in MHz; the 575 takes its own words.
        Define("PULS0:ICL", If(is577, "SYS num", "SYS EXT10 EXT20 EXT25 EXT40 EXT50 EXT80 EXT100"), "SYS")
        Define("PULS0:OCL", "T0 num", "T0")
        Define("PULS0:TRIG:MOD", "DIS TRIG", "DIS")
        Define("PULS0:TRIG:EDG", "RIS FALL", "RIS")
        Define("PULS0:TRIG:LEV", "num", "2.5")
        Define("PULS0:GAT:MOD", "DIS PULS OUTP CHPU CHOU CHAN", "DIS")
        Define("PULS0:GAT:LOG", "LOW HIGH", "HIGH")
        Define("PULS0:GAT:LEV", "num", "2.5")
        Define("PULS0:COUN:STAT", "bool", "0")
        Define("PULS0:COUN:COUN", "T0 CHA CHB CHC CHD CHE CHF CHG CHH", "T0")
        Define("SYST:KLOC", "bool", "0")
        Define("DISP:MOD", "ON OFF", "ON")
        For ch As Integer = 1 To channels
            Dim p As String = "PULS" & ch & ":"
            Define(p & "STAT", "bool", "0")
            Define(p & "SYNC", "T0 CHA CHB CHC CHD CHE CHF CHG CHH", "T0")
            Select Case types(ch - 1)
                Case "AT45"
                    Define(p & "OUTP:MOD", "HIZ LOZ", "HIZ")
                Case "OPT", "L82", "L130"
                    Define(p & "OUTP:MOD", "OPT", "OPT")
                Case Else
                    Define(p & "OUTP:MOD", "TTL ADJ", "TTL")
            End Select
            Define(p & "OUTP:AMPL", "num", "5")
            Define(p & "CMOD", "NORM SING BURS DCYC", "NORM")
            Define(p & "DEL", "num", "0")
            Define(p & "WIDT", "num", "0.000001")
            Define(p & "BCO", "int", "5")
            Define(p & "WCO", "int", "0")
            Define(p & "PCO", "int", "4")
            Define(p & "OCO", "int", "3")
            Define(p & "CGAT", "DIS PULS OUTP LOW HIGH", "DIS")
            Define(p & "MUX", "int", CStr(1 << (ch - 1)))
        Next
        settings = New Dictionary(Of String, String)(factory)
    End Sub

    Private Sub Define(path As String, kind As String, value As String)
        kinds(path) = kind
        factory(path) = value
    End Sub

    ''' <summary>A keyword's short form: its first four letters, three where the fourth is a vowel,
    ''' and any number after it.</summary>
    Private Shared Function ShortForm(word As String) As String
        Dim letters As String = word.TrimEnd("0123456789".ToCharArray())
        Dim number As String = word.Substring(letters.Length)
        If letters.Length > 4 Then letters = letters.Substring(0, 4)
        If letters.Length = 4 AndAlso "AEIOU".Contains(letters(3)) Then letters = letters.Substring(0, 3)
        Return letters & number
    End Function

    Private Shared Function PathOf(header As String) As String
        Return String.Join(":", header.Trim(":"c).Split(":"c).Select(AddressOf ShortForm))
    End Function

    ''' <summary>Answers one command line; Nothing for an empty line.</summary>
    Public Function Answer(line As String) As String
        line = line.Trim().ToUpperInvariant()
        If line = "" Then Return Nothing
        CountPulses()
        If line.EndsWith("?") Then Return Query(line.TrimEnd("?"c))
        Dim space As Integer = line.IndexOf(" "c)
        If space < 0 Then Return "?1"
        Dim value As String = line.Substring(space + 1).Trim()
        Select Case line.Substring(0, space)
            Case "*SAV"
                Dim slot As Integer
                If Not Integer.TryParse(value, slot) OrElse slot < 1 OrElse slot > slots Then Return "?1"
                memories(slot) = New Dictionary(Of String, String)(settings)
                Return "ok"
            Case "*RCL"
                Dim slot As Integer
                If Not Integer.TryParse(value, slot) OrElse slot < 0 OrElse slot > slots Then Return "?1"
                settings = New Dictionary(Of String, String)(If(memories.ContainsKey(slot), memories(slot), factory))
                Return "ok"
        End Select
        Dim path As String = PathOf(line.Substring(0, space))
        Select Case path
            Case "SYST:SEC"
                Return "ok"
            Case "PULS0:COUN:CLE"
                counted = 0
                Return "ok"
        End Select
        If Not kinds.ContainsKey(path) Then Return "?1"
        Dim stored As String = Normalize(kinds(path), value)
        If stored Is Nothing Then Return "?1"
        settings(path) = stored
        Return "ok"
    End Function

    Private Function Query(header As String) As String
        If header = "*IDN" Then Return Identity
        Dim path As String = PathOf(header)
        Select Case path
            Case "PULS0:COUN:PULS"
                Return CStr(Math.Floor(counted))
            Case "SYST:DVER"
                Return displayFirmware
            Case "DISP:UPD"
                Return "ok"
        End Select
        Dim parts() As String = path.Split(":"c)
        If parts.Length = 3 AndAlso parts(1) = "CAL" AndAlso parts(2) = "TYP" Then
            Dim ch As Integer
            If Integer.TryParse(parts(0).Substring(4), ch) AndAlso ch >= 1 AndAlso ch <= channels Then Return types(ch - 1)
            Return "?1"
        End If
        If Not settings.ContainsKey(path) Then Return "?1"
        If path = "PULS0:GAT:MOD" AndAlso is577 AndAlso longGateWords.ContainsKey(settings(path)) Then Return longGateWords(settings(path))
        Return settings(path)
    End Function

    ''' <summary>The value as kept, or Nothing where the setting does not take it.</summary>
    Private Shared Function Normalize(kind As String, value As String) As String
        Select Case kind
            Case "bool"
                If value = "1" OrElse value = "ON" Then Return "1"
                If value = "0" OrElse value = "OFF" Then Return "0"
                Return Nothing
            Case "int"
                Dim whole As Long
                Return If(Long.TryParse(value, NumberStyles.Integer, CultureInfo.InvariantCulture, whole) AndAlso whole >= 0, CStr(whole), Nothing)
        End Select
        Dim words() As String = kind.Split(" "c)
        Dim number As Decimal
        If words.Contains("num") AndAlso Decimal.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then
            Return number.ToString(CultureInfo.InvariantCulture)
        End If
        Return words.FirstOrDefault(Function(w) w <> "num" AndAlso ShortForm(w) = ShortForm(value))
    End Function

    ''' <summary>Adds the pulses made since the last count while the unit runs with the counter on.</summary>
    Private Sub CountPulses()
        Dim now As Double = clock.Elapsed.TotalSeconds
        If settings IsNot Nothing AndAlso settings("PULS0:STAT") = "1" AndAlso settings("PULS0:COUN:STAT") = "1" Then
            counted += (now - countedTo) / CDbl(Decimal.Parse(settings("PULS0:PER"), CultureInfo.InvariantCulture))
        End If
        countedTo = now
    End Sub
End Class
