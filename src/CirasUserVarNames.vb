''' <summary>
''' Describes the variables a user can pick for display and the axis settings of one graph, as
''' property bags whose only logic is defaults and copying. Each CirasUserVarNames subclass just
''' assigns labels, units, decimal places, an XmlName and an Id in its constructor, after the
''' implicit base New() has set every field to zero or an empty string, so any field it skips keeps
''' that value. Ids 1 to 48 equal each instance's index in the gUVN arrays and the ordinal of the
''' matching EVars member in Globals. CirasUserVarGraphData holds one graph's X and Y choices and
''' limits and clones itself into an independent copy.
''' </summary>
Public Class CirasUserVarGraphData
    Implements ICloneable

    ''' <summary>
    ''' Each axis has an integer index plus min and max kept as text, so a word such as the default
    ''' "Auto" can be stored where a limit goes.
    ''' </summary>
    Private m_YIndex As Integer
    Private m_YMin As String
    Private m_YMax As String
    Private m_XIndex As Integer
    Private m_XMin As String
    Private m_XMax As String
    ''' <summary>
    ''' Only the X axis has a span setting; New() starts it at 2 while both axis indices start at 0.
    ''' </summary>
    Private m_XSpanIndex As Integer

    ''' <summary>
    ''' Private explicit ICloneable implementation: a caller holding the interface gets the same
    ''' copy as Clone(), typed as Object.
    ''' </summary>
    Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
        Return Clone()
    End Function

    ''' <summary>
    ''' MemberwiseClone copies each field, and every field is an Integer or an immutable String, so
    ''' the copy shares nothing that can change under the original; a mutable reference-type field
    ''' added later would be shared by both copies.
    ''' </summary>
    Public Function Clone() As CirasUserVarGraphData
        Return CType(MemberwiseClone(), CirasUserVarGraphData)
    End Function

    Public Property YIndex() As Integer
        Get
            Return m_YIndex
        End Get
        Set(ByVal value As Integer)
            m_YIndex = value
        End Set
    End Property

    Public Property YMin() As String
        Get
            Return m_YMin
        End Get
        Set(ByVal value As String)
            m_YMin = value
        End Set
    End Property

    Public Property YMax() As String
        Get
            Return m_YMax
        End Get
        Set(ByVal value As String)
            m_YMax = value
        End Set
    End Property

    Public Property XIndex() As Integer
        Get
            Return m_XIndex
        End Get
        Set(ByVal value As Integer)
            m_XIndex = value
        End Set
    End Property

    Public Property XMin() As String
        Get
            Return m_XMin
        End Get
        Set(ByVal value As String)
            m_XMin = value
        End Set
    End Property

    Public Property XMax() As String
        Get
            Return m_XMax
        End Get
        Set(ByVal value As String)
            m_XMax = value
        End Set
    End Property

    Public Property XSpanIndex() As Integer
        Get
            Return m_XSpanIndex
        End Get
        Set(ByVal value As Integer)
            m_XSpanIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Limits start as the text "Auto" rather than a number, so code reading YMin, YMax, XMin or
    ''' XMax must handle that word as well as numeric text.
    ''' </summary>
    Public Sub New()
        XIndex = 0
        XMin = "Auto"
        XMax = "Auto"
        XSpanIndex = 2
        YIndex = 0
        YMin = "Auto"
        YMax = "Auto"
    End Sub
End Class

''' <summary>
''' Base of every variable descriptor; the subclasses add no members, so code can treat any entry of
''' a gUVN array through this type alone.
''' </summary>
Public Class CirasUserVarNames
    ''' <summary>
    ''' Count of decimal places for this variable; it is 0 when a subclass does not set it, as
    ''' CirasVarPatm does not.
    ''' </summary>
    Private mDecimalPlaces As Integer
    ''' <summary>
    ''' Subclasses fill this with letters and digits only, replacing the %, /, ', hyphen and Greek
    ''' letters found in the display names, so "%RH" becomes "RH" and "Fv/Fm" becomes "FvFm".
    ''' </summary>
    Private mXmlName As String
    Private mShort As String
    Private mLong As String
    Private mUnits As String
    ''' <summary>
    ''' Ids 1 to 48 are assigned by the subclasses; the parameterized constructor never sets it, so
    ''' it stays 0 there.
    ''' </summary>
    Private mId As Integer

    Public Property DecimalPlaces() As Integer
        Get
            Return mDecimalPlaces
        End Get
        Set(ByVal value As Integer)
            mDecimalPlaces = value
        End Set
    End Property

    Public Property XmlName() As String
        Get
            Return mXmlName
        End Get
        Set(ByVal value As String)
            mXmlName = value
        End Set
    End Property

    Public Property ShortName() As String
        Get
            Return mShort
        End Get
        Set(ByVal value As String)
            mShort = value
        End Set
    End Property

    Public Property LongName() As String
        Get
            Return mLong
        End Get
        Set(ByVal value As String)
            mLong = value
        End Set
    End Property

    Public Property Units() As String
        Get
            Return mUnits
        End Get
        Set(ByVal value As String)
            mUnits = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    ''' <summary>
    ''' Gives every String property an empty value rather than Nothing; each subclass constructor
    ''' runs this first through the implicit MyBase.New() call before assigning its own values.
    ''' </summary>
    Public Sub New()
        Id = 0
        LongName = ""
        ShortName = ""
        Units = ""
        DecimalPlaces = 0
        XmlName = ""
    End Sub

    ''' <summary>
    ''' Writes the backing fields directly and leaves mId at its Integer default of 0, so a variable
    ''' built this way shares Id 0 with the index-0 entries. Omitting aXmlName leaves XmlName empty,
    ''' and passing Nothing for any name stores Nothing, unlike New(), which never leaves a string
    ''' unset.
    ''' </summary>
    Public Sub New(ByVal aLongName As String, ByVal aShortName As String, ByVal aUnit As String, ByVal aPlaces As Integer, Optional ByVal aXmlName As String = "")
        mLong = aLongName
        mShort = aShortName
        mUnits = aUnit
        mDecimalPlaces = aPlaces
        mXmlName = aXmlName
    End Sub
End Class

''' <summary>
''' Only LongName is set, so Id stays 0 and ShortName, Units and XmlName stay empty; this is entry 0
''' of gUVN_Y1 and lines up with EVars.eNoneTime.
''' </summary>
Public Class CirasVarNone
    Inherits CirasUserVarNames
    Public Sub New()
        LongName = "None"
    End Sub
End Class

''' <summary>
''' Takes the place of CirasVarNone at index 0 of gUVN_G1X; like it, Id stays 0 and XmlName stays
''' empty, and it is the only entry whose units are "minutes".
''' </summary>
Public Class CirasVarTimeSpan
    Inherits CirasUserVarNames
    Public Sub New()
        LongName = "Time Span"
        Units = "minutes"
    End Sub
End Class

''' <summary>
''' DecimalPlaces is not assigned, so Patm keeps the base default of 0 places.
''' </summary>
Public Class CirasVarPatm
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 1
        LongName = "Atmos Pressure"
        ShortName = "Patm"
        Units = "mb"
        XmlName = "Patm"
    End Sub
End Class

''' <summary>
''' From here on each constructor assigns Id and all five descriptive fields; CO2r, CO2a and CO2d
''' share units and one decimal place and differ only in names and in Ids 2 to 4.
''' </summary>
Public Class CirasVarCO2r
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 2
        LongName = "CO2r [reference]"
        ShortName = "CO2r"
        Units = "umol mol-1"
        DecimalPlaces = 1
        XmlName = "CO2r"
    End Sub
End Class

Public Class CirasVarCO2a
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 3
        LongName = "CO2a [analysis]"
        ShortName = "CO2a"
        Units = "umol mol-1"
        DecimalPlaces = 1
        XmlName = "CO2a"
    End Sub
End Class

Public Class CirasVarCO2d
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 4
        LongName = "CO2d [differential]"
        ShortName = "CO2d"
        Units = "umol mol-1"
        DecimalPlaces = 1
        XmlName = "CO2d"
    End Sub
End Class

''' <summary>
''' H2Or, H2Oa and H2Od repeat the CO2 pattern with Ids 5 to 7 but use the same "mb" unit string as
''' Patm.
''' </summary>
Public Class CirasVarH2Or
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 5
        LongName = "H2Or [reference]"
        ShortName = "H2Or"
        Units = "mb"
        DecimalPlaces = 1
        XmlName = "H2Or"
    End Sub
End Class

Public Class CirasVarH2Oa
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 6
        LongName = "H2Oa [analysis]"
        ShortName = "H2Oa"
        Units = "mb"
        DecimalPlaces = 1
        XmlName = "H2Oa"
    End Sub
End Class

Public Class CirasVarH2Od
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 7
        LongName = "H2Od [differential]"
        ShortName = "H2Od"
        Units = "mb"
        DecimalPlaces = 1
        XmlName = "H2Od"
    End Sub
End Class

''' <summary>
''' Every temperature entry (Tcuv, Tleaf, Tamb, and later Tsoil and Tch) uses "C" with one decimal
''' place.
''' </summary>
Public Class CirasVarTcuv
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 8
        LongName = "Tcuv [cuvette temperature]"
        ShortName = "Tcuv"
        Units = "C"
        DecimalPlaces = 1
        XmlName = "Tcuv"
    End Sub
End Class

Public Class CirasVarTleaf
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 9
        LongName = "Tleaf [leaf temperature]"
        ShortName = "Tleaf"
        Units = "C"
        DecimalPlaces = 1
        XmlName = "Tleaf"
    End Sub
End Class

Public Class CirasVarTamb
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 10
        LongName = "Tamb [ambient temperature]"
        ShortName = "Tamb"
        Units = "C"
        DecimalPlaces = 1
        XmlName = "Tamb"
    End Sub
End Class

Public Class CirasVarPARe
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 11
        LongName = "PARe [external]"
        ShortName = "PARe"
        Units = "umol m-2 s-1"
        DecimalPlaces = 0
        XmlName = "PARe"
    End Sub
End Class

Public Class CirasVarPARi
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 12
        LongName = "PARi [internal]"
        ShortName = "PARi"
        Units = "umol m-2 s-1"
        DecimalPlaces = 0
        XmlName = "PARi"
    End Sub
End Class

Public Class CirasVarFlowCuvette
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 13
        LongName = "Flow cuvette"
        ShortName = "Flow"
        Units = "cc"
        DecimalPlaces = 0
        XmlName = "Flow"
    End Sub
End Class

''' <summary>
''' ShortName keeps the % sign while XmlName drops it; RH has two decimal places, one more than the
''' temperatures.
''' </summary>
Public Class CirasVarRH
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 14
        LongName = "%RH"
        ShortName = "%RH"
        Units = "%"
        DecimalPlaces = 2
        XmlName = "RH"
    End Sub
End Class

Public Class CirasVarA
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 15
        LongName = "A [assimilation]"
        ShortName = "A"
        Units = "umol m-2 s-1"
        DecimalPlaces = 1
        XmlName = "A"
    End Sub
End Class

Public Class CirasVarCi
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 16
        LongName = "Ci [internal CO2]"
        ShortName = "Ci"
        Units = "umol mol-1"
        DecimalPlaces = 1
        XmlName = "Ci"
    End Sub
End Class

Public Class CirasVarE
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 17
        LongName = "E [transpiration]"
        ShortName = "E"
        Units = "mmol m-2 s-1"
        DecimalPlaces = 1
        XmlName = "E"
    End Sub
End Class

Public Class CirasVarGs
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 18
        LongName = "gs [stomatal conductance]"
        ShortName = "gs"
        Units = "mmol m-2 s-1"
        DecimalPlaces = 0
        XmlName = "gs"
    End Sub
End Class

''' <summary>
''' One of several entries with an empty Units string, along with ΦPSII, qP, qNP, NPQ, qL and the
''' other Φ terms, so code that formats units must allow for an empty value.
''' </summary>
Public Class CirasVarWUE
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 19
        LongName = "WUE"
        ShortName = "WUE"
        Units = ""
        DecimalPlaces = 1
        XmlName = "WUE"
    End Sub
End Class

Public Class CirasVarVPD
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 20
        LongName = "VPD"
        ShortName = "VPD"
        Units = "kPa"
        DecimalPlaces = 1
        XmlName = "VPD"
    End Sub
End Class

''' <summary>
''' F, Fo, Fm, Fs, Fm' and Fo' carry the unit "bits" with no decimals, while the ratios Fv/Fm and
''' Fv'/Fm' keep "bits" but use three places.
''' </summary>
Public Class CirasVarF
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 21
        LongName = "F [fluorescence]"
        ShortName = "F"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "F"
    End Sub
End Class

Public Class CirasVarFo
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 22
        LongName = "Fo"
        ShortName = "Fo"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "Fo"
    End Sub
End Class

Public Class CirasVarFm
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 23
        LongName = "Fm"
        ShortName = "Fm"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "Fm"
    End Sub
End Class

''' <summary>
''' XmlName "FvFm" drops the slash that ShortName contains.
''' </summary>
Public Class CirasVarFvFm
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 24
        LongName = "Fv/Fm"
        ShortName = "Fv/Fm"
        Units = "bits"
        DecimalPlaces = 3
        XmlName = "FvFm"
    End Sub
End Class

Public Class CirasVarFs
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 25
        LongName = "Fs"
        ShortName = "Fs"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "Fs"
    End Sub
End Class

''' <summary>
''' The apostrophe of Fm' becomes a trailing P in XmlName, the same rule Fo' and Fv'/Fm' follow.
''' </summary>
Public Class CirasVarFmP
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 26
        LongName = "Fm'"
        ShortName = "Fm'"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "FmP"
    End Sub
End Class

''' <summary>
''' The Greek Φ appears only in the display names; XmlName spells it "phi", as ΦNO, ΦNPQ-K, ΦfD and
''' ΦNPQ-G also do, with the hyphen removed.
''' </summary>
Public Class CirasVarPhiPSII
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 27
        LongName = "ΦPSII"
        ShortName = "ΦPSII"
        Units = ""
        DecimalPlaces = 3
        XmlName = "phiPSII"
    End Sub
End Class

Public Class CirasVarFoP
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 28
        LongName = "Fo'"
        ShortName = "Fo'"
        Units = "bits"
        DecimalPlaces = 0
        XmlName = "FoP"
    End Sub
End Class

Public Class CirasVarFvFmP
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 29
        LongName = "Fv'/Fm'"
        ShortName = "Fv'/Fm'"
        Units = "bits"
        DecimalPlaces = 3
        XmlName = "FvPFmP"
    End Sub
End Class

Public Class CirasVarqP
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 30
        LongName = "qP"
        ShortName = "qP"
        Units = ""
        DecimalPlaces = 3
        XmlName = "qP"
    End Sub
End Class

Public Class CirasVarqNP
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 31
        LongName = "qNP"
        ShortName = "qNP"
        Units = ""
        DecimalPlaces = 3
        XmlName = "qNP"
    End Sub
End Class

Public Class CirasVarNPQ
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 32
        LongName = "NPQ"
        ShortName = "NPQ"
        Units = ""
        DecimalPlaces = 3
        XmlName = "NPQ"
    End Sub
End Class

''' <summary>
''' Id 33 sits at the EVars position named e_ETR, so the enum and class names differ here while the
''' numbers still line up.
''' </summary>
Public Class CirasVarJ
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 33
        LongName = "J"
        ShortName = "J"
        Units = "umol e- m-2 s-1"
        DecimalPlaces = 3
        XmlName = "J"
    End Sub
End Class

Public Class CirasVarqL
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 34
        LongName = "qL"
        ShortName = "qL"
        Units = ""
        DecimalPlaces = 3
        XmlName = "qL"
    End Sub
End Class

Public Class CirasVarPhiNO
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 35
        LongName = "ΦNO"
        ShortName = "ΦNO"
        Units = ""
        DecimalPlaces = 3
        XmlName = "phiNO"
    End Sub
End Class

Public Class CirasVarPhiNPQK
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 36
        LongName = "ΦNPQ-K"
        ShortName = "ΦNPQ-K"
        Units = ""
        DecimalPlaces = 3
        XmlName = "phiNPQK"
    End Sub
End Class

Public Class CirasVarPhifD
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 37
        LongName = "ΦfD"
        ShortName = "ΦfD"
        Units = ""
        DecimalPlaces = 3
        XmlName = "phifD"
    End Sub
End Class

Public Class CirasVarPhiNPQG
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 38
        LongName = "ΦNPQ-G"
        ShortName = "ΦNPQ-G"
        Units = ""
        DecimalPlaces = 3
        XmlName = "phiNPQG"
    End Sub
End Class

''' <summary>
''' Δ is spelled "delta" in XmlName, as it is for ΔH2O and ΔTime.
''' </summary>
Public Class CirasVarDeltaCO2
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 39
        LongName = "ΔCO2"
        ShortName = "ΔCO2"
        Units = "umol mol-1"
        DecimalPlaces = 2
        XmlName = "deltaCO2"
    End Sub
End Class

Public Class CirasVarFCO2l
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 40
        LongName = "FCO2l [linear]"
        ShortName = "FCO2l"
        Units = "umol m-2 s-1"
        DecimalPlaces = 2
        XmlName = "FCO2l"
    End Sub
End Class

Public Class CirasVarFCO2q
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 41
        LongName = "FCO2q [quadratic]"
        ShortName = "FCO2q"
        Units = "umol m-2 s-1"
        DecimalPlaces = 2
        XmlName = "FCO2q"
    End Sub
End Class

''' <summary>
''' LongName here is lowercase and has no bracketed short form, unlike most entries.
''' </summary>
Public Class CirasVarEsoil
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 42
        LongName = "soil evaporation"
        ShortName = "Esoil"
        Units = "mmol m-2 s-1"
        DecimalPlaces = 2
        XmlName = "Esoil"
    End Sub
End Class

Public Class CirasVarAcan
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 43
        LongName = "Acan [canopy assimilation]"
        ShortName = "Acan"
        Units = "umol m-2 s-1"
        DecimalPlaces = 1
        XmlName = "Acan"
    End Sub
End Class

Public Class CirasVarEcan
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 44
        LongName = "Ecan [canopy transpiration]"
        ShortName = "Ecan"
        Units = "mmol m-2 s-1"
        DecimalPlaces = 1
        XmlName = "Ecan"
    End Sub
End Class

Public Class CirasVarTsoil
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 45
        LongName = "Tsoil [soil temperature]"
        ShortName = "Tsoil"
        Units = "C"
        DecimalPlaces = 1
        XmlName = "Tsoil"
    End Sub
End Class

Public Class CirasVarTch
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 46
        LongName = "Tch [chamber temperature]"
        ShortName = "Tch"
        Units = "C"
        DecimalPlaces = 1
        XmlName = "Tch"
    End Sub
End Class

Public Class CirasVarDeltaH2O
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 47
        LongName = "ΔH2O"
        ShortName = "ΔH2O"
        Units = "mb"
        DecimalPlaces = 1
        XmlName = "deltaH2O"
    End Sub
End Class

''' <summary>
''' Last descriptor: Id 48 is the highest, pairs with EVars.e_SRCTime and is the final element of
''' both gUVN arrays, one below e_LastEVar (49).
''' </summary>
Public Class CirasVarDeltaTime
    Inherits CirasUserVarNames
    Public Sub New()
        Id = 48
        LongName = "ΔTime"
        ShortName = "ΔTime"
        Units = "s"
        DecimalPlaces = 1
        XmlName = "deltaTime"
    End Sub
End Class
