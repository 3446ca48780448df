' Decodes a packed 32-bit configuration word into typed fields and display flags, and rebuilds the
' word from those fields. Setting Value stores the raw word in _value and fills every property
' from its bit range. After that, the plain properties hold edits on their own until Value is
' read, which merges them with the stored word. None of the properties writes _value, so read
' Value after editing to get the combined word.
Imports Microsoft.VisualBasic
Imports Peldenor.Sensor.Platinum

Public Class ConfigurationSet
    ''' <summary>
    ''' Holds the raw word from the last Value set. It is zero until then, so a new instance's Value
    ''' comes only from its fields.
    ''' </summary>
    Dim _value As UInt32
    ''' <summary>
    ''' Each set overwrites every decoded property. For example, &amp;H00101234 gives DisplayType1
    ''' 4, DisplayType2 3, PowerSupply 2, Package 1, Model 0 and Is4DigitDisplay True. Get packs
    ''' the edited fields back into the bits they were decoded from; the other bits stay as set.
    ''' </summary>
    Public Property Value() As UInt32
        Get
            ' The mask &HFFF88000 clears bits 0–14 and 16–18, where the six fields go, and keeps
            ' bits 15 and 19–31 from the stored word, including the three display flags. For
            ' example, after setting &H00101234 and then a Model of 2, this returns &H00100000 Or
            ' &H4 Or &H30 Or &H200 Or &H1000 Or &H20000 = &H00121234.
            Return (_value And &HFFF88000UI) Or CUInt(DisplayType1) Or (CUInt(DisplayType2) << 4) Or (CUInt(PowerSupply) << 8) Or (CUInt(Brand) << 10) Or (CUInt(Package) << 12) Or (CUInt(Model) << 16)
        End Get
        Set(ByVal val As UInt32)
            _value = val
            ' Field widths are 4 bits for each display type (0–15), 2 bits for power supply and
            ' brand (0–3), and 3 bits for package and model (0–7). Bits 15, 19 and 23–31 are not
            ' decoded.
            DisplayType1 = CType(val And &HFUI, MB_DISPLAY_TYPE)
            DisplayType2 = CType((val >> 4) And &HFUI, MB_DISPLAY_TYPE)
            PowerSupply = CType((val >> 8) And &H3UI, MB_POWER_SUPPLY)
            Brand = CType((val >> 10) And &H3UI, MB_BRAND)
            Package = CType((val >> 12) And &H7UI, MB_Package)
            Model = CType((val >> 16) And &H7UI, MB_Model)
            Is4DigitDisplay = (((val >> 20) And &H1UI) = 1)
            Is6DigitDisplay = (((val >> 21) And &H1UI) = 1)
            IsDualDisplay = (((val >> 22) And &H1UI) = 1)
        End Set
    End Property

    Public Property DisplayType1() As MB_DISPLAY_TYPE
        Get
            Return _DisplayType1
        End Get
        Set(ByVal value As MB_DISPLAY_TYPE)
            _DisplayType1 = value
        End Set
    End Property
    Dim _DisplayType1 As MB_DISPLAY_TYPE
    Public Property DisplayType2() As MB_DISPLAY_TYPE
        Get
            Return _DisplayType2
        End Get
        Set(ByVal value As MB_DISPLAY_TYPE)
            _DisplayType2 = value
        End Set
    End Property
    Dim _DisplayType2 As MB_DISPLAY_TYPE
    Public Property PowerSupply() As MB_POWER_SUPPLY
        Get
            Return _PowerSupply
        End Get
        Set(ByVal value As MB_POWER_SUPPLY)
            _PowerSupply = value
        End Set
    End Property
    Dim _PowerSupply As MB_POWER_SUPPLY
    Public Property Brand() As MB_BRAND
        Get
            Return _Brand
        End Get
        Set(ByVal value As MB_BRAND)
            _Brand = value
        End Set
    End Property
    Dim _Brand As MB_BRAND
    Public Property Package() As MB_Package
        Get
            Return _Package
        End Get
        Set(ByVal value As MB_Package)
            _Package = value
        End Set
    End Property
    Dim _Package As MB_Package
    Public Property Model() As MB_Model
        Get
            Return _Model
        End Get
        Set(ByVal value As MB_Model)
            _Model = value
        End Set
    End Property
    Dim _Model As MB_Model
    Public Property Is4DigitDisplay() As Boolean
        Get
            Return _Is4DigitDisplay
        End Get
        Set(ByVal value As Boolean)
            _Is4DigitDisplay = value
        End Set
    End Property
    Dim _Is4DigitDisplay As Boolean
    Public Property Is6DigitDisplay() As Boolean
        Get
            Return _Is6DigitDisplay
        End Get
        Set(ByVal value As Boolean)
            _Is6DigitDisplay = value
        End Set
    End Property
    Dim _Is6DigitDisplay As Boolean
    Public Property IsDualDisplay() As Boolean
        Get
            Return _IsDualDisplay
        End Get
        Set(ByVal value As Boolean)
            _IsDualDisplay = value
        End Set
    End Property
    Dim _IsDualDisplay As Boolean
End Class
