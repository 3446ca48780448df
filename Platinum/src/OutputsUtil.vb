' Keeps the hardware type of six outputs in shared state and converts it to and from the
' three-character codes offered in the option lists. ReadOutputs fills OutputsDic from controller
' registers through GetOutputType. The label properties then read or write it in slices: outputs 1
' and 2 for the base board, output 3 for the smart slot, outputs 4 to 6 for the isolated slot. A
' dash in a code marks a position that belongs to another slot. Every member that holds data is
' shared, so all callers see one configuration.
Imports Peldenor.Sensor.Platinum
Imports Peldenor.App.Common

Public Class OutputsUtil


    ''' <summary>
    ''' Maps one type digit to its display name; 4 and 7 both read DC Pulse, and 5 and 6 both read
    ''' Analog.
    ''' </summary>
    Private Shared NamingDic As New Dictionary(Of String, String)() 'To supply long names for each output code
    Private Shared OutputsDic As New Dictionary(Of Integer, Integer)() 'To hold current outputs configuration
    ' Key:OutputNumber
    ' Value: OutputType
    Public Shared SmartOutputsOptions, BaseOutputsOptions As New SortedDictionary(Of String, String)
    Public Shared IsolagedOutputsOptions As New Dictionary(Of String, String)

    ''' <summary>
    ''' Each option key starts with its code in parentheses, so the sorted lists come out in code
    ''' order. The isolated list keeps the order it is filled in, which the isolated-output tables
    ''' in Configuration and Output_Config index.
    ''' </summary>
    Shared Sub New()


        IsolagedOutputsOptions.Add("(000) NULL", "000")
        IsolagedOutputsOptions.Add("(006) Isolated Analog", "006")
        IsolagedOutputsOptions.Add("(770) Isolated DC Pulse", "770")
        IsolagedOutputsOptions.Add("(776) Isolated DC Pulse, DC Pulse, Analog", "776")
        IsolagedOutputsOptions.Add("(076) Isolated null, DC Pulse, Analog", "076")
        IsolagedOutputsOptions.Add("(706) Isolated DC Pulse, null, Analog", "706")
        IsolagedOutputsOptions.Add("(070) Isolated null, DC Pulse, null", "070")
        IsolagedOutputsOptions.Add("(700) Isolated DC Pulse, null, null", "700")


        SmartOutputsOptions.Add("(--0) NULL", "--0")
        SmartOutputsOptions.Add("(--4) DC Pulse", "--4")
        SmartOutputsOptions.Add("(--5) Analog", "--5")

        BaseOutputsOptions.Add("(00-) NULL", "00-")
        BaseOutputsOptions.Add("(10-) SPST Relay", "10-")
        BaseOutputsOptions.Add("(11-) SPST Relay, SPST Relay", "11-")
        BaseOutputsOptions.Add("(12-) SPST Relay, SSR", "12-")
        BaseOutputsOptions.Add("(14-) SPST Relay, DC Pulse", "14-")
        BaseOutputsOptions.Add("(20-) SSR", "20-")
        BaseOutputsOptions.Add("(22-) SSR, SSR", "22-")
        BaseOutputsOptions.Add("(24-) SSR, DC Pulse", "24-")
        BaseOutputsOptions.Add("(30-) DPDT Relay", "30-")
        BaseOutputsOptions.Add("(33-) DPDT Relay, DPDT Relay", "33-")
        BaseOutputsOptions.Add("(34-) DPDT Relay, DC Pulse", "34-")
        BaseOutputsOptions.Add("(40-) DC Pulse", "40-")
        BaseOutputsOptions.Add("(42-) DC Pulse, SSR", "42-")
        BaseOutputsOptions.Add("(44-) DC Pulse, DC Pulse", "44-")

        NamingDic.Add("0", "NULL")
        NamingDic.Add("1", "SPST Relay")
        NamingDic.Add("2", "SSR")
        NamingDic.Add("3", "DPDT Relay")
        NamingDic.Add("4", "DC Pulse")
        NamingDic.Add("5", "Analog")
        NamingDic.Add("6", "Analog")
        NamingDic.Add("7", "DC Pulse")

        ' All six keys are seeded so that the label getters can read every output before
        ' ReadOutputs or any setter has run.
        OutputsDic.Add(1, 0)
        OutputsDic.Add(2, 0)
        OutputsDic.Add(3, 0)
        OutputsDic.Add(4, 0)
        OutputsDic.Add(5, 0)
        OutputsDic.Add(6, 0)

    End Sub

    Public Sub New()

    End Sub

    Public Shared Sub ReadOutputs()
        Dim TempOutput As UShort
        For I As Int16 = 0 To 5
            ' Each output has a 32-register block starting at &H400, so I = 0 to 5 reads &H400,
            ' &H420, and so on up to &H4A0; the dictionary keys are 1-based.
            TempOutput = DeviceProxy.ControllerInstance.ReadIntValue(&H400 + 32 * I, 0)
            OutputsDic(I + 1) = GetOutputType(TempOutput)
        Next
    End Sub
    Public Shared Function GetOutputType(ByVal OutValue As Integer) As Integer
        ' Only the low 12 bits count, and exactly one of bits 0 to 6 must be set: bit n gives type
        ' n + 1, so &H1008 masks to 8 and yields 4. Zero, several bits at once, or a bit above 6
        ' all give 0.
        Select Case OutValue And &HFFF
            Case 0
                Return 0
            Case 1
                Return 1
            Case 2
                Return 2
            Case 4
                Return 3
            Case 8
                Return 4
            Case 16
                Return 5
            Case 32
                Return 6
            Case 64
                Return 7
            Case Else
                Return 0
        End Select
    End Function
    Public Shared Property BaseboardLabel() As String
        Get
            ' The Integer values join as digits, so types 1 and 4 give "14-", which matches a
            ' BaseOutputsOptions value.
            Return OutputsDic(1) & OutputsDic(2) & "-"
        End Get
        Set(ByVal value As String)
            ' Each character converts implicitly from String to Integer, so these two positions
            ' must be digits; the third character is ignored.
            OutputsDic(1) = value(0).ToString
            OutputsDic(2) = value(1).ToString
        End Set
    End Property

    Public Shared Property SmartOutputLabel() As String
        Get
            Return "--" & OutputsDic(3)
        End Get
        Set(ByVal value As String)
            ' Only the third character is read, so a smart code such as "--4" sets output 3 to 4.
            OutputsDic(3) = value(2).ToString
        End Set
    End Property

    Public Shared Property IsolatedOutputLabel() As String
        Get
            Return OutputsDic(4) & OutputsDic(5) & OutputsDic(6)
        End Get
        Set(ByVal value As String)
            ' All three characters must be digits, as they are in every IsolagedOutputsOptions
            ' value.
            OutputsDic(4) = value(0).ToString
            OutputsDic(5) = value(1).ToString
            OutputsDic(6) = value(2).ToString
        End Set
    End Property

End Class
