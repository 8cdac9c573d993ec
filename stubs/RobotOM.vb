' Stand-in for the host application's COM object model (RobotOM), which can't be had here: a plain
' replacement that lets the dialog run. The model's state is read from RobotModel.xml beside the
' program and kept in memory; section data comes from the active catalogues' files.
Namespace RobotOM

    Public Enum IRobotLabelType
        I_LT_BAR_SECTION
    End Enum

    Public Enum IRobotUnitType
        I_UT_LENGTH
        I_UT_SECTION
        I_UT_MASS
        I_UT_FORCE
    End Enum

    ' Each value is read from the catalogue column named as the member without its I_BSDV_ prefix.
    Public Enum IRobotBarSectionDataValue
        I_BSDV_VPY
        I_BSDV_VY
        I_BSDV_VPZ
        I_BSDV_VZ
        I_BSDV_WX
        I_BSDV_WY
        I_BSDV_WZ
        I_BSDV_RA
        I_BSDV_RI
        I_BSDV_D
        I_BSDV_BF
        I_BSDV_TF
        I_BSDV_TW
        I_BSDV_WEIGHT
        I_BSDV_AX
        I_BSDV_IX
        I_BSDV_IY
        I_BSDV_IZ
    End Enum

    Public Enum IRobotLanguage
        I_LANG_ENU
        I_LANG_FRA
        I_LANG_ESP
        I_LANG_ITA
        I_LANG_PLK
        I_LANG_RUS
        I_LANG_JPN
        I_LANG_CHT
    End Enum

    Public Enum IRobotDirectory
        I_RD_ROBOT_BATCH
    End Enum

    ' The host object that a program is handed to reach the host application.
    Public Class RobotHost
        Private ReadOnly app As RobotApplication
        Private ReadOnly preferences As RobotPreferences

        Public Sub New()
            Dim model As XElement = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RobotModel.xml"))
            app = New RobotApplication(model)
            preferences = New RobotPreferences With {.language = model.@language}
        End Sub

        Public Function GetRobotApplication() As RobotApplication
            Return app
        End Function

        Public Function GetRobotPreferences() As RobotPreferences
            Return preferences
        End Function

        ' The host's program folder, which holds its batch files and help, with a trailing separator.
        Public Function PathTo(ByVal directory As IRobotDirectory) As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        End Function
    End Class

    Public Class RobotPreferences
        Friend language As String

        ' The host's language; defaultLanguage where the model names none.
        Public Function GetLanguage(ByVal defaultLanguage As IRobotLanguage) As Short
            If language Is Nothing Then Return defaultLanguage
            Return [Enum].Parse(GetType(IRobotLanguage), language)
        End Function
    End Class

    Public Class RobotApplication
        Public ReadOnly Property ProgramVersion As String
        Public ReadOnly Property Kernel As RobotKernel
        Public ReadOnly Property Project As RobotProject
        Public ReadOnly Property Window As New RobotWindow

        Friend Sub New(ByVal model As XElement)
            ProgramVersion = model.@version
            Dim preferences As New RobotProjectPreferences(model)
            Kernel = New RobotKernel With {.ProjectPreferences = preferences}
            Project = New RobotProject With {.Preferences = preferences,
                .Structure = New RobotStructure With {.Labels = New RobotLabelServer(model, preferences.SectionsActive)}}
        End Sub
    End Class

    Public Class RobotKernel
        Public Property ProjectPreferences As RobotProjectPreferences
    End Class

    Public Class RobotProject
        Public Property Preferences As RobotProjectPreferences
        Public Property [Structure] As RobotStructure
    End Class

    Public Class RobotStructure
        Public Property Labels As RobotLabelServer
    End Class

    Public Class RobotWindow
        ' There is no host window here: activating it is reported on standard output.
        Public Sub Activate()
            Console.WriteLine("Host window activated")
        End Sub
    End Class

    Public Class RobotProjectPreferences
        Public ReadOnly Property SectionsActive As New RobotSectionDatabaseList
        Public ReadOnly Property Units As New RobotUnitMngr

        Friend Sub New(ByVal model As XElement)
            For Each catalogue As XElement In model.<catalogue>
                SectionsActive.databases.Add(New RobotSectionDatabase With {.Name = catalogue.@name, .Description = catalogue.@description})
            Next
            For Each unit As XElement In model.<unit>
                Units.units([Enum].Parse(GetType(IRobotUnitType), unit.@type)) =
                    New RobotUnitData With {.Name = unit.@name, .Coeff = Double.Parse(unit.@coeff, Globalization.CultureInfo.InvariantCulture)}
            Next
        End Sub
    End Class

    ' The active section catalogues, in order; positions are 1-based.
    Public Class RobotSectionDatabaseList
        Friend ReadOnly databases As New List(Of RobotSectionDatabase)

        Public ReadOnly Property Count As Integer
            Get
                Return databases.Count
            End Get
        End Property

        Public Function [Get](ByVal i As Integer) As String
            Return databases(i - 1).Name
        End Function

        ' The catalogue's position, or 0 where it is not active.
        Public Function Find(ByVal name As String) As Integer
            Return databases.FindIndex(Function(d) d.Name = name) + 1
        End Function

        Public Function GetDatabase(ByVal i As Integer) As RobotSectionDatabase
            Return databases(i - 1)
        End Function
    End Class

    Public Class RobotSectionDatabase
        Public Property Name As String
        Public Property Description As String
    End Class

    Public Class RobotUnitMngr
        Friend ReadOnly units As New Dictionary(Of IRobotUnitType, RobotUnitData)

        ' The unit's size in SI units, e.g. 0.01 for cm.
        Public Function GetCoeff(ByVal type As IRobotUnitType) As Double
            Return units(type).Coeff
        End Function

        Public Function [Get](ByVal type As IRobotUnitType) As RobotUnitData
            Return units(type)
        End Function
    End Class

    Public Class RobotUnitData
        Public Property Name As String
        Friend Coeff As Double
    End Class

    ' The model's labels, in the order they were stored.
    Public Class RobotLabelServer
        Private ReadOnly labels As New List(Of RobotLabel)
        Private ReadOnly catalogues As RobotSectionDatabaseList

        Friend Sub New(ByVal model As XElement, ByVal catalogues As RobotSectionDatabaseList)
            Me.catalogues = catalogues
            For Each label As XElement In model.<label>
                labels.Add(New RobotLabel(IRobotLabelType.I_LT_BAR_SECTION, label.@name, catalogues) With {.used = CBool(label.@used)})
            Next
        End Sub

        Public Function GetAvailableNames(ByVal type As IRobotLabelType) As RobotNamesArray
            Dim names As New RobotNamesArray
            For Each label As RobotLabel In labels.Where(Function(l) l.type = type)
                names.SetSize(names.Count + 1)
                names.Set(names.Count, label.name)
            Next
            Return names
        End Function

        ' Whether bars of the model use the label.
        Public Function IsUsed(ByVal type As IRobotLabelType, ByVal name As String) As Boolean
            Return labels.Exists(Function(l) l.type = type AndAlso l.name = name AndAlso l.used)
        End Function

        ' A new label, not yet in the model: Store puts it there.
        Public Function Create(ByVal type As IRobotLabelType, ByVal name As String) As RobotLabel
            Return New RobotLabel(type, name, catalogues)
        End Function

        ' Puts the label in the model, in place of one of the same type and name.
        Public Sub Store(ByVal label As RobotLabel)
            Dim i As Integer = labels.FindIndex(Function(l) l.type = label.type AndAlso l.name = label.name)
            If i < 0 Then
                labels.Add(label)
            Else
                labels(i) = label
            End If
        End Sub

        Public Sub Delete(ByVal type As IRobotLabelType, ByVal name As String)
            labels.RemoveAll(Function(l) l.type = type AndAlso l.name = name)
        End Sub
    End Class

    ' A list of names; positions are 1-based.
    Public Class RobotNamesArray
        Private names As String() = {}

        Public ReadOnly Property Count As Integer
            Get
                Return names.Length
            End Get
        End Property

        Public Function [Get](ByVal i As Integer) As String
            Return names(i - 1)
        End Function

        Public Sub [Set](ByVal i As Integer, ByVal name As String)
            names(i - 1) = name
        End Sub

        ' Makes room for n names, keeping the first of those there are.
        Public Sub SetSize(ByVal n As Integer)
            ReDim Preserve names(n - 1)
        End Sub

        ' The position of name from start on, or -1 where it is absent.
        Public Function Find(ByVal name As String, ByVal start As Integer) As Integer
            Dim i As Integer = Array.IndexOf(names, name, start - 1)
            Return If(i < 0, -1, i + 1)
        End Function
    End Class

    Public Class RobotLabel
        Friend ReadOnly type As IRobotLabelType
        Friend ReadOnly name As String
        Friend used As Boolean
        Public ReadOnly Property Data As RobotBarSectionData

        Friend Sub New(ByVal type As IRobotLabelType, ByVal name As String, ByVal catalogues As RobotSectionDatabaseList)
            Me.type = type
            Me.name = name
            Data = New RobotBarSectionData(catalogues)
        End Sub
    End Class

    Public Class RobotBarSectionData
        Private ReadOnly catalogues As RobotSectionDatabaseList
        Private row As DataRow

        Friend Sub New(ByVal catalogues As RobotSectionDatabaseList)
            Me.catalogues = catalogues
        End Sub

        ' Finds the size, named as "HEA 100", "L 50x5" (dim1 and dim3) or "RHS 100x50x5", in the
        ' files of the active catalogues, found as the dialog finds them; False where none holds it.
        Public Function LoadFromDBase(ByVal name As String) As Boolean
            Dim space As Integer = name.IndexOf(" "c)
            If space < 1 Then Return False
            Dim dims As String() = name.Substring(space + 1).Split("x"c)
            Dim filter As String = String.Format(Globalization.CultureInfo.InvariantCulture,
                "name = '{0}' AND dim1 = {1} AND dim2 = {2} AND dim3 = {3}", name.Substring(0, space).Replace("'", "''"),
                Val(dims(0)), If(dims.Length = 3, Val(dims(1)), 0), If(dims.Length > 1, Val(dims(dims.Length - 1)), 0))
            Dim paths As New syspathsLib.Sysn
            paths.REP.Init()
            For Each catalogue As RobotSectionDatabase In catalogues.databases
                Dim file As String = ""
                Dim rc As Integer
                paths.REP.ChkCfg(&H101, catalogue.Name & "pro.xml", file, rc)
                If rc <> 0 Then
                    Dim data As New DataSet
                    data.ReadXml(file, XmlReadMode.InferTypedSchema)
                    row = data.Tables("shape").Select(filter).FirstOrDefault()
                    If row IsNot Nothing Then Return True
                End If
            Next
            Return False
        End Function

        ' The loaded size's value, in SI units (m, m², m⁴ …).
        Public Function GetValue(ByVal value As IRobotBarSectionDataValue) As Double
            Return CDbl(row(value.ToString().Substring("I_BSDV_".Length)))
        End Function
    End Class

End Namespace
