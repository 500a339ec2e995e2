Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of the reference data (RefData.ref): chemicals and
'''soil types. The forms copy their values by column position, so the column order is fixed.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class XMLSchema_refData
    Inherits DataSet

    ''' <summary>
    ''' This is the table ref_Chemical returns; it is also Tables(0).
    ''' </summary>
    Private tableref_Chemical As DataTable

    ''' <summary>
    ''' This is the table ref_SoilType returns; it is also Tables(1).
    ''' </summary>
    Private tableref_SoilType As DataTable

    Public Sub New()
        MyBase.New()
        ' WriteXml uses DataSetName and Namespace for the root element and its namespace.
        Me.DataSetName = "XMLSchema_refData"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/XMLSchema_refData.xsd"
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        ' The columns sit by position in this order: 0 Name, 1 CAS, 2 OCDCoeff, 3 HLConst, 4
        ' WaterSolubility, 5 FairAirCoef.
        Me.tableref_Chemical = XMLSchemaInit.NewTable(New DataTable("ref_Chemical"), _
            "Name", GetType(String), "", "CAS", GetType(String), "", _
            "OCDCoeff", GetType(Double), 0, "HLConst", GetType(Double), 0, _
            "WaterSolubility", GetType(Double), 0, "FairAirCoef", GetType(Double), 0)
        ' Chemicals are added before soil types, which fixes the two table positions.
        Me.Tables.Add(Me.tableref_Chemical)
        ' The columns sit by position in this order: 0 Name, 1 DryBulkDensity, 2 Porosity, 3
        ' OCarbonC, 4 SHC_FT, 5 Texture (text), 6 VOL_WATER_CONT.
        Me.tableref_SoilType = XMLSchemaInit.NewTable(New DataTable("ref_SoilType"), _
            "Name", GetType(String), "", "DryBulkDensity", GetType(Double), 0, _
            "Porosity", GetType(Double), 0, "OCarbonC", GetType(Double), 0, _
            "SHC_FT", GetType(Double), 0, "Texture", GetType(String), "", _
            "VOL_WATER_CONT", GetType(Double), 0)
        Me.Tables.Add(Me.tableref_SoilType)
    End Sub

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property ref_Chemical() As DataTable
        Get
            ' The field is set once in New and never replaced, so this stays the table held in
            ' Tables.
            Return Me.tableref_Chemical
        End Get
    End Property

    <Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property ref_SoilType() As DataTable
        Get
            Return Me.tableref_SoilType
        End Get
    End Property

End Class
