Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsTrabalho"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Partial Class dsTrabalho
    Inherits Global.System.Data.DataSet
    
    Private tableAmostragens As AmostragensDataTable
    
    Private tableAquisicoes As AquisicoesDataTable
    
    Private tableEquipamento As EquipamentoDataTable
    
    Private tableInformation As InformationDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Amostragens")) Is Nothing) Then
                MyBase.Tables.Add(New AmostragensDataTable(ds.Tables("Amostragens")))
            End If
            If (Not (ds.Tables("Aquisicoes")) Is Nothing) Then
                MyBase.Tables.Add(New AquisicoesDataTable(ds.Tables("Aquisicoes")))
            End If
            If (Not (ds.Tables("Equipamento")) Is Nothing) Then
                MyBase.Tables.Add(New EquipamentoDataTable(ds.Tables("Equipamento")))
            End If
            If (Not (ds.Tables("Information")) Is Nothing) Then
                MyBase.Tables.Add(New InformationDataTable(ds.Tables("Information")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Amostragens() As AmostragensDataTable
        Get
            Return Me.tableAmostragens
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Aquisicoes() As AquisicoesDataTable
        Get
            Return Me.tableAquisicoes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Equipamento() As EquipamentoDataTable
        Get
            Return Me.tableEquipamento
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Information() As InformationDataTable
        Get
            Return Me.tableInformation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsTrabalho = CType(MyBase.Clone,dsTrabalho)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Amostragens")) Is Nothing) Then
                MyBase.Tables.Add(New AmostragensDataTable(ds.Tables("Amostragens")))
            End If
            If (Not (ds.Tables("Aquisicoes")) Is Nothing) Then
                MyBase.Tables.Add(New AquisicoesDataTable(ds.Tables("Aquisicoes")))
            End If
            If (Not (ds.Tables("Equipamento")) Is Nothing) Then
                MyBase.Tables.Add(New EquipamentoDataTable(ds.Tables("Equipamento")))
            End If
            If (Not (ds.Tables("Information")) Is Nothing) Then
                MyBase.Tables.Add(New InformationDataTable(ds.Tables("Information")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAmostragens = CType(MyBase.Tables("Amostragens"),AmostragensDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAmostragens) Is Nothing) Then
                Me.tableAmostragens.InitVars
            End If
        End If
        Me.tableAquisicoes = CType(MyBase.Tables("Aquisicoes"),AquisicoesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAquisicoes) Is Nothing) Then
                Me.tableAquisicoes.InitVars
            End If
        End If
        Me.tableEquipamento = CType(MyBase.Tables("Equipamento"),EquipamentoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEquipamento) Is Nothing) Then
                Me.tableEquipamento.InitVars
            End If
        End If
        Me.tableInformation = CType(MyBase.Tables("Information"),InformationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInformation) Is Nothing) Then
                Me.tableInformation.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsTrabalho"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsTrabalho.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAmostragens = New AmostragensDataTable()
        MyBase.Tables.Add(Me.tableAmostragens)
        Me.tableAquisicoes = New AquisicoesDataTable()
        MyBase.Tables.Add(Me.tableAquisicoes)
        Me.tableEquipamento = New EquipamentoDataTable()
        MyBase.Tables.Add(Me.tableEquipamento)
        Me.tableInformation = New InformationDataTable()
        MyBase.Tables.Add(Me.tableInformation)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAmostragens() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAquisicoes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEquipamento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInformation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsTrabalho = New dsTrabalho()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub AmostragensRowChangeEventHandler(ByVal sender As Object, ByVal e As AmostragensRowChangeEvent)
    
    Public Delegate Sub AquisicoesRowChangeEventHandler(ByVal sender As Object, ByVal e As AquisicoesRowChangeEvent)
    
    Public Delegate Sub EquipamentoRowChangeEventHandler(ByVal sender As Object, ByVal e As EquipamentoRowChangeEvent)
    
    Public Delegate Sub InformationRowChangeEventHandler(ByVal sender As Object, ByVal e As InformationRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AmostragensDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex_Amostra As Global.System.Data.DataColumn
        
        Private columnQtdeRegistros As Global.System.Data.DataColumn
        
        Private columnNomePonto As Global.System.Data.DataColumn
        
        Private columnTipo_Cone As Global.System.Data.DataColumn
        
        Private columnData_Time As Global.System.Data.DataColumn
        
        Private columnLatitude_Num As Global.System.Data.DataColumn
        
        Private columnLatitude_Orientacao As Global.System.Data.DataColumn
        
        Private columnIntervaloAquisicao As Global.System.Data.DataColumn
        
        Private columnRP_MaxN As Global.System.Data.DataColumn
        
        Private columnRP_MaxPa As Global.System.Data.DataColumn
        
        Private columnProf_RPMax As Global.System.Data.DataColumn
        
        Private columnTipoAmostragem As Global.System.Data.DataColumn
        
        Private columnLongitude_Num As Global.System.Data.DataColumn
        
        Private columnLongitude_Orientacao As Global.System.Data.DataColumn
        
        Private columnRP_Calc As Global.System.Data.DataColumn
        
        Private columnLatitude_Num1 As Global.System.Data.DataColumn
        
        Private columnRP_MaxN1 As Global.System.Data.DataColumn
        
        Private columnRP_MaxPa1 As Global.System.Data.DataColumn
        
        Private columnRP_MaxKg As Global.System.Data.DataColumn
        
        Private columnLatitude_Decimal As Global.System.Data.DataColumn
        
        Private columnLongitude_Decimal As Global.System.Data.DataColumn
        
        Private columnUTM_Easting As Global.System.Data.DataColumn
        
        Private columnUTM_Northing As Global.System.Data.DataColumn
        
        Private columnLatitude_String As Global.System.Data.DataColumn
        
        Private columnLongitude_String As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Amostragens"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Index_AmostraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex_Amostra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtdeRegistrosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtdeRegistros
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomePontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomePonto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Tipo_ConeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo_Cone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Data_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_OrientacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Orientacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IntervaloAquisicaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntervaloAquisicao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_MaxNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_MaxN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_MaxPaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_MaxPa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Prof_RPMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProf_RPMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoAmostragemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoAmostragem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Longitude_NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_Num
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Longitude_OrientacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_Orientacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_CalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_Calc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_Num1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Num1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_MaxN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_MaxN1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_MaxPa1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_MaxPa1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_MaxKgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_MaxKg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_DecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_Decimal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Longitude_DecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_Decimal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_EastingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Easting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UTM_NorthingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUTM_Northing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Latitude_StringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitude_String
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Longitude_StringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitude_String
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AmostragensRow
            Get
                Return CType(Me.Rows(index),AmostragensRow)
            End Get
        End Property
        
        Public Event AmostragensRowChanging As AmostragensRowChangeEventHandler
        
        Public Event AmostragensRowChanged As AmostragensRowChangeEventHandler
        
        Public Event AmostragensRowDeleting As AmostragensRowChangeEventHandler
        
        Public Event AmostragensRowDeleted As AmostragensRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAmostragensRow(ByVal row As AmostragensRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAmostragensRow( _
                    ByVal Index_Amostra As Integer,  _
                    ByVal QtdeRegistros As Integer,  _
                    ByVal NomePonto As String,  _
                    ByVal Tipo_Cone As Integer,  _
                    ByVal Data_Time As Date,  _
                    ByVal Latitude_Num As Decimal,  _
                    ByVal Latitude_Orientacao As String,  _
                    ByVal IntervaloAquisicao As Integer,  _
                    ByVal RP_MaxN As Decimal,  _
                    ByVal RP_MaxPa As Decimal,  _
                    ByVal Prof_RPMax As Integer,  _
                    ByVal TipoAmostragem As String,  _
                    ByVal Longitude_Num As Double,  _
                    ByVal Longitude_Orientacao As String,  _
                    ByVal RP_Calc As Double,  _
                    ByVal Latitude_Num1 As Double,  _
                    ByVal RP_MaxN1 As Double,  _
                    ByVal RP_MaxPa1 As Double,  _
                    ByVal RP_MaxKg As Double,  _
                    ByVal Latitude_Decimal As Double,  _
                    ByVal Longitude_Decimal As Double,  _
                    ByVal UTM_Easting As Double,  _
                    ByVal UTM_Northing As Double,  _
                    ByVal Latitude_String As String,  _
                    ByVal Longitude_String As String) As AmostragensRow
            Dim rowAmostragensRow As AmostragensRow = CType(Me.NewRow,AmostragensRow)
            Dim columnValuesArray() As Object = New Object() {Index_Amostra, QtdeRegistros, NomePonto, Tipo_Cone, Data_Time, Latitude_Num, Latitude_Orientacao, IntervaloAquisicao, RP_MaxN, RP_MaxPa, Prof_RPMax, TipoAmostragem, Longitude_Num, Longitude_Orientacao, RP_Calc, Latitude_Num1, RP_MaxN1, RP_MaxPa1, RP_MaxKg, Latitude_Decimal, Longitude_Decimal, UTM_Easting, UTM_Northing, Latitude_String, Longitude_String}
            rowAmostragensRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAmostragensRow)
            Return rowAmostragensRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AmostragensDataTable = CType(MyBase.Clone,AmostragensDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AmostragensDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex_Amostra = MyBase.Columns("Index_Amostra")
            Me.columnQtdeRegistros = MyBase.Columns("QtdeRegistros")
            Me.columnNomePonto = MyBase.Columns("NomePonto")
            Me.columnTipo_Cone = MyBase.Columns("Tipo_Cone")
            Me.columnData_Time = MyBase.Columns("Data_Time")
            Me.columnLatitude_Num = MyBase.Columns("Latitude_Num")
            Me.columnLatitude_Orientacao = MyBase.Columns("Latitude_Orientacao")
            Me.columnIntervaloAquisicao = MyBase.Columns("IntervaloAquisicao")
            Me.columnRP_MaxN = MyBase.Columns("RP_MaxN")
            Me.columnRP_MaxPa = MyBase.Columns("RP_MaxPa")
            Me.columnProf_RPMax = MyBase.Columns("Prof_RPMax")
            Me.columnTipoAmostragem = MyBase.Columns("TipoAmostragem")
            Me.columnLongitude_Num = MyBase.Columns("Longitude_Num")
            Me.columnLongitude_Orientacao = MyBase.Columns("Longitude_Orientacao")
            Me.columnRP_Calc = MyBase.Columns("RP_Calc")
            Me.columnLatitude_Num1 = MyBase.Columns("Latitude_Num1")
            Me.columnRP_MaxN1 = MyBase.Columns("RP_MaxN1")
            Me.columnRP_MaxPa1 = MyBase.Columns("RP_MaxPa1")
            Me.columnRP_MaxKg = MyBase.Columns("RP_MaxKg")
            Me.columnLatitude_Decimal = MyBase.Columns("Latitude_Decimal")
            Me.columnLongitude_Decimal = MyBase.Columns("Longitude_Decimal")
            Me.columnUTM_Easting = MyBase.Columns("UTM_Easting")
            Me.columnUTM_Northing = MyBase.Columns("UTM_Northing")
            Me.columnLatitude_String = MyBase.Columns("Latitude_String")
            Me.columnLongitude_String = MyBase.Columns("Longitude_String")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex_Amostra = New Global.System.Data.DataColumn("Index_Amostra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex_Amostra)
            Me.columnQtdeRegistros = New Global.System.Data.DataColumn("QtdeRegistros", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdeRegistros)
            Me.columnNomePonto = New Global.System.Data.DataColumn("NomePonto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomePonto)
            Me.columnTipo_Cone = New Global.System.Data.DataColumn("Tipo_Cone", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Cone)
            Me.columnData_Time = New Global.System.Data.DataColumn("Data_Time", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Time)
            Me.columnLatitude_Num = New Global.System.Data.DataColumn("Latitude_Num", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Num)
            Me.columnLatitude_Orientacao = New Global.System.Data.DataColumn("Latitude_Orientacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Orientacao)
            Me.columnIntervaloAquisicao = New Global.System.Data.DataColumn("IntervaloAquisicao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntervaloAquisicao)
            Me.columnRP_MaxN = New Global.System.Data.DataColumn("RP_MaxN", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_MaxN)
            Me.columnRP_MaxPa = New Global.System.Data.DataColumn("RP_MaxPa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_MaxPa)
            Me.columnProf_RPMax = New Global.System.Data.DataColumn("Prof_RPMax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProf_RPMax)
            Me.columnTipoAmostragem = New Global.System.Data.DataColumn("TipoAmostragem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoAmostragem)
            Me.columnLongitude_Num = New Global.System.Data.DataColumn("Longitude_Num", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_Num)
            Me.columnLongitude_Orientacao = New Global.System.Data.DataColumn("Longitude_Orientacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_Orientacao)
            Me.columnRP_Calc = New Global.System.Data.DataColumn("RP_Calc", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_Calc)
            Me.columnLatitude_Num1 = New Global.System.Data.DataColumn("Latitude_Num1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Num1)
            Me.columnRP_MaxN1 = New Global.System.Data.DataColumn("RP_MaxN1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_MaxN1)
            Me.columnRP_MaxPa1 = New Global.System.Data.DataColumn("RP_MaxPa1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_MaxPa1)
            Me.columnRP_MaxKg = New Global.System.Data.DataColumn("RP_MaxKg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_MaxKg)
            Me.columnLatitude_Decimal = New Global.System.Data.DataColumn("Latitude_Decimal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_Decimal)
            Me.columnLongitude_Decimal = New Global.System.Data.DataColumn("Longitude_Decimal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_Decimal)
            Me.columnUTM_Easting = New Global.System.Data.DataColumn("UTM_Easting", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Easting)
            Me.columnUTM_Northing = New Global.System.Data.DataColumn("UTM_Northing", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUTM_Northing)
            Me.columnLatitude_String = New Global.System.Data.DataColumn("Latitude_String", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitude_String)
            Me.columnLongitude_String = New Global.System.Data.DataColumn("Longitude_String", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitude_String)
            Me.columnNomePonto.MaxLength = 50
            Me.columnLatitude_Orientacao.MaxLength = 50
            Me.columnTipoAmostragem.MaxLength = 50
            Me.columnLongitude_Orientacao.MaxLength = 50
            Me.columnLatitude_Num1.Caption = "Latitude_Num"
            Me.columnRP_MaxN1.Caption = "RP_MaxN"
            Me.columnRP_MaxPa1.Caption = "RP_MaxPa"
            Me.columnLatitude_String.MaxLength = 50
            Me.columnLongitude_String.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAmostragensRow() As AmostragensRow
            Return CType(Me.NewRow,AmostragensRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AmostragensRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AmostragensRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AmostragensRowChangedEvent) Is Nothing) Then
                RaiseEvent AmostragensRowChanged(Me, New AmostragensRowChangeEvent(CType(e.Row,AmostragensRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AmostragensRowChangingEvent) Is Nothing) Then
                RaiseEvent AmostragensRowChanging(Me, New AmostragensRowChangeEvent(CType(e.Row,AmostragensRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AmostragensRowDeletedEvent) Is Nothing) Then
                RaiseEvent AmostragensRowDeleted(Me, New AmostragensRowChangeEvent(CType(e.Row,AmostragensRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AmostragensRowDeletingEvent) Is Nothing) Then
                RaiseEvent AmostragensRowDeleting(Me, New AmostragensRowChangeEvent(CType(e.Row,AmostragensRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAmostragensRow(ByVal row As AmostragensRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTrabalho = New dsTrabalho()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AmostragensDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AquisicoesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndex_Amostra As Global.System.Data.DataColumn
        
        Private columnIndex_Registro As Global.System.Data.DataColumn
        
        Private columnProfundidade As Global.System.Data.DataColumn
        
        Private columnRP_N As Global.System.Data.DataColumn
        
        Private columnRP_Pa As Global.System.Data.DataColumn
        
        Private columnRP_Kg As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Aquisicoes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Index_AmostraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex_Amostra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Index_RegistroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex_Registro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProfundidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProfundidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_PaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_Pa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RP_KgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRP_Kg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AquisicoesRow
            Get
                Return CType(Me.Rows(index),AquisicoesRow)
            End Get
        End Property
        
        Public Event AquisicoesRowChanging As AquisicoesRowChangeEventHandler
        
        Public Event AquisicoesRowChanged As AquisicoesRowChangeEventHandler
        
        Public Event AquisicoesRowDeleting As AquisicoesRowChangeEventHandler
        
        Public Event AquisicoesRowDeleted As AquisicoesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAquisicoesRow(ByVal row As AquisicoesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAquisicoesRow(ByVal Index_Amostra As Integer, ByVal Index_Registro As Integer, ByVal Profundidade As Integer, ByVal RP_N As Decimal, ByVal RP_Pa As Decimal, ByVal RP_Kg As Double) As AquisicoesRow
            Dim rowAquisicoesRow As AquisicoesRow = CType(Me.NewRow,AquisicoesRow)
            Dim columnValuesArray() As Object = New Object() {Index_Amostra, Index_Registro, Profundidade, RP_N, RP_Pa, RP_Kg}
            rowAquisicoesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAquisicoesRow)
            Return rowAquisicoesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AquisicoesDataTable = CType(MyBase.Clone,AquisicoesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AquisicoesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndex_Amostra = MyBase.Columns("Index_Amostra")
            Me.columnIndex_Registro = MyBase.Columns("Index_Registro")
            Me.columnProfundidade = MyBase.Columns("Profundidade")
            Me.columnRP_N = MyBase.Columns("RP_N")
            Me.columnRP_Pa = MyBase.Columns("RP_Pa")
            Me.columnRP_Kg = MyBase.Columns("RP_Kg")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIndex_Amostra = New Global.System.Data.DataColumn("Index_Amostra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex_Amostra)
            Me.columnIndex_Registro = New Global.System.Data.DataColumn("Index_Registro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex_Registro)
            Me.columnProfundidade = New Global.System.Data.DataColumn("Profundidade", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProfundidade)
            Me.columnRP_N = New Global.System.Data.DataColumn("RP_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_N)
            Me.columnRP_Pa = New Global.System.Data.DataColumn("RP_Pa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_Pa)
            Me.columnRP_Kg = New Global.System.Data.DataColumn("RP_Kg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRP_Kg)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAquisicoesRow() As AquisicoesRow
            Return CType(Me.NewRow,AquisicoesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AquisicoesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AquisicoesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AquisicoesRowChangedEvent) Is Nothing) Then
                RaiseEvent AquisicoesRowChanged(Me, New AquisicoesRowChangeEvent(CType(e.Row,AquisicoesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AquisicoesRowChangingEvent) Is Nothing) Then
                RaiseEvent AquisicoesRowChanging(Me, New AquisicoesRowChangeEvent(CType(e.Row,AquisicoesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AquisicoesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AquisicoesRowDeleted(Me, New AquisicoesRowChangeEvent(CType(e.Row,AquisicoesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AquisicoesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AquisicoesRowDeleting(Me, New AquisicoesRowChangeEvent(CType(e.Row,AquisicoesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAquisicoesRow(ByVal row As AquisicoesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTrabalho = New dsTrabalho()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AquisicoesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EquipamentoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnEqIndex As Global.System.Data.DataColumn
        
        Private columnEqId As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnVersao As Global.System.Data.DataColumn
        
        Private columnTagEquip As Global.System.Data.DataColumn
        
        Private columnDataInicial As Global.System.Data.DataColumn
        
        Private columnDataFinal As Global.System.Data.DataColumn
        
        Private columnDataDwl As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Equipamento"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EqIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EqIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEqId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TagEquipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTagEquip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataInicialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInicial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFinal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataDwlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDwl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EquipamentoRow
            Get
                Return CType(Me.Rows(index),EquipamentoRow)
            End Get
        End Property
        
        Public Event EquipamentoRowChanging As EquipamentoRowChangeEventHandler
        
        Public Event EquipamentoRowChanged As EquipamentoRowChangeEventHandler
        
        Public Event EquipamentoRowDeleting As EquipamentoRowChangeEventHandler
        
        Public Event EquipamentoRowDeleted As EquipamentoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddEquipamentoRow(ByVal row As EquipamentoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddEquipamentoRow(ByVal EqIndex As Integer, ByVal EqId As Integer, ByVal Nome As String, ByVal Descricao As String, ByVal Versao As Integer, ByVal TagEquip As String, ByVal DataInicial As Date, ByVal DataFinal As Date, ByVal DataDwl As Date) As EquipamentoRow
            Dim rowEquipamentoRow As EquipamentoRow = CType(Me.NewRow,EquipamentoRow)
            Dim columnValuesArray() As Object = New Object() {EqIndex, EqId, Nome, Descricao, Versao, TagEquip, DataInicial, DataFinal, DataDwl}
            rowEquipamentoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEquipamentoRow)
            Return rowEquipamentoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByEqIndex(ByVal EqIndex As Integer) As EquipamentoRow
            Return CType(Me.Rows.Find(New Object() {EqIndex}),EquipamentoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EquipamentoDataTable = CType(MyBase.Clone,EquipamentoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EquipamentoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnEqIndex = MyBase.Columns("EqIndex")
            Me.columnEqId = MyBase.Columns("EqId")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnVersao = MyBase.Columns("Versao")
            Me.columnTagEquip = MyBase.Columns("TagEquip")
            Me.columnDataInicial = MyBase.Columns("DataInicial")
            Me.columnDataFinal = MyBase.Columns("DataFinal")
            Me.columnDataDwl = MyBase.Columns("DataDwl")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnEqIndex = New Global.System.Data.DataColumn("EqIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqIndex)
            Me.columnEqId = New Global.System.Data.DataColumn("EqId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEqId)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnVersao = New Global.System.Data.DataColumn("Versao", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersao)
            Me.columnTagEquip = New Global.System.Data.DataColumn("TagEquip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagEquip)
            Me.columnDataInicial = New Global.System.Data.DataColumn("DataInicial", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInicial)
            Me.columnDataFinal = New Global.System.Data.DataColumn("DataFinal", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFinal)
            Me.columnDataDwl = New Global.System.Data.DataColumn("DataDwl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDwl)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnEqIndex}, true))
            Me.columnEqIndex.AllowDBNull = false
            Me.columnEqIndex.Unique = true
            Me.columnNome.MaxLength = 50
            Me.columnDescricao.MaxLength = 255
            Me.columnTagEquip.MaxLength = 60
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewEquipamentoRow() As EquipamentoRow
            Return CType(Me.NewRow,EquipamentoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EquipamentoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EquipamentoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EquipamentoRowChangedEvent) Is Nothing) Then
                RaiseEvent EquipamentoRowChanged(Me, New EquipamentoRowChangeEvent(CType(e.Row,EquipamentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EquipamentoRowChangingEvent) Is Nothing) Then
                RaiseEvent EquipamentoRowChanging(Me, New EquipamentoRowChangeEvent(CType(e.Row,EquipamentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EquipamentoRowDeletedEvent) Is Nothing) Then
                RaiseEvent EquipamentoRowDeleted(Me, New EquipamentoRowChangeEvent(CType(e.Row,EquipamentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EquipamentoRowDeletingEvent) Is Nothing) Then
                RaiseEvent EquipamentoRowDeleting(Me, New EquipamentoRowChangeEvent(CType(e.Row,EquipamentoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveEquipamentoRow(ByVal row As EquipamentoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTrabalho = New dsTrabalho()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EquipamentoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class InformationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnVersionMajor As Global.System.Data.DataColumn
        
        Private columnVersionMinor As Global.System.Data.DataColumn
        
        Private columnVersionBuild As Global.System.Data.DataColumn
        
        Private columnRevision As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Information"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionMajorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersionMajor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionMinorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersionMinor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VersionBuildColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersionBuild
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As InformationRow
            Get
                Return CType(Me.Rows(index),InformationRow)
            End Get
        End Property
        
        Public Event InformationRowChanging As InformationRowChangeEventHandler
        
        Public Event InformationRowChanged As InformationRowChangeEventHandler
        
        Public Event InformationRowDeleting As InformationRowChangeEventHandler
        
        Public Event InformationRowDeleted As InformationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInformationRow(ByVal row As InformationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInformationRow(ByVal VersionMajor As Integer, ByVal VersionMinor As Integer, ByVal VersionBuild As Integer, ByVal Revision As Integer, ByVal Data As Date) As InformationRow
            Dim rowInformationRow As InformationRow = CType(Me.NewRow,InformationRow)
            Dim columnValuesArray() As Object = New Object() {VersionMajor, VersionMinor, VersionBuild, Revision, Data}
            rowInformationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInformationRow)
            Return rowInformationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InformationDataTable = CType(MyBase.Clone,InformationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InformationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnVersionMajor = MyBase.Columns("VersionMajor")
            Me.columnVersionMinor = MyBase.Columns("VersionMinor")
            Me.columnVersionBuild = MyBase.Columns("VersionBuild")
            Me.columnRevision = MyBase.Columns("Revision")
            Me.columnData = MyBase.Columns("Data")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnVersionMajor = New Global.System.Data.DataColumn("VersionMajor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersionMajor)
            Me.columnVersionMinor = New Global.System.Data.DataColumn("VersionMinor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersionMinor)
            Me.columnVersionBuild = New Global.System.Data.DataColumn("VersionBuild", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersionBuild)
            Me.columnRevision = New Global.System.Data.DataColumn("Revision", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevision)
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInformationRow() As InformationRow
            Return CType(Me.NewRow,InformationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InformationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InformationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.InformationRowChangedEvent) Is Nothing) Then
                RaiseEvent InformationRowChanged(Me, New InformationRowChangeEvent(CType(e.Row,InformationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.InformationRowChangingEvent) Is Nothing) Then
                RaiseEvent InformationRowChanging(Me, New InformationRowChangeEvent(CType(e.Row,InformationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.InformationRowDeletedEvent) Is Nothing) Then
                RaiseEvent InformationRowDeleted(Me, New InformationRowChangeEvent(CType(e.Row,InformationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.InformationRowDeletingEvent) Is Nothing) Then
                RaiseEvent InformationRowDeleting(Me, New InformationRowChangeEvent(CType(e.Row,InformationRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveInformationRow(ByVal row As InformationRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsTrabalho = New dsTrabalho()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "InformationDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AmostragensRow
        Inherits Global.System.Data.DataRow
        
        Private tableAmostragens As AmostragensDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAmostragens = CType(Me.Table,AmostragensDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index_Amostra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Index_AmostraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index_Amostra' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Index_AmostraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtdeRegistros() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.QtdeRegistrosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtdeRegistros' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.QtdeRegistrosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NomePonto() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.NomePontoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NomePonto' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.NomePontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo_Cone() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Tipo_ConeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tipo_Cone' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Tipo_ConeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data_Time() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Data_TimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data_Time' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Data_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Num() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Latitude_NumColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Num' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Latitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Orientacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Latitude_OrientacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Orientacao' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Latitude_OrientacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IntervaloAquisicao() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.IntervaloAquisicaoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IntervaloAquisicao' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.IntervaloAquisicaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_MaxN() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_MaxNColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_MaxN' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_MaxNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_MaxPa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_MaxPaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_MaxPa' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_MaxPaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Prof_RPMax() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Prof_RPMaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prof_RPMax' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Prof_RPMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoAmostragem() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.TipoAmostragemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoAmostragem' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.TipoAmostragemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_Num() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Longitude_NumColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_Num' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Longitude_NumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_Orientacao() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Longitude_OrientacaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_Orientacao' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Longitude_OrientacaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_Calc() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_CalcColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_Calc' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_CalcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Num1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Latitude_Num1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Num1' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Latitude_Num1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_MaxN1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_MaxN1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_MaxN1' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_MaxN1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_MaxPa1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_MaxPa1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_MaxPa1' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_MaxPa1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_MaxKg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.RP_MaxKgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_MaxKg' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.RP_MaxKgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_Decimal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Latitude_DecimalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_Decimal' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Latitude_DecimalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_Decimal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Longitude_DecimalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_Decimal' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Longitude_DecimalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Easting() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.UTM_EastingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Easting' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.UTM_EastingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UTM_Northing() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.UTM_NorthingColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UTM_Northing' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.UTM_NorthingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Latitude_String() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Latitude_StringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Latitude_String' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Latitude_StringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Longitude_String() As String
            Get
                Try 
                    Return CType(Me(Me.tableAmostragens.Longitude_StringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Longitude_String' in table 'Amostragens' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAmostragens.Longitude_StringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndex_AmostraNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Index_AmostraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndex_AmostraNull()
            Me(Me.tableAmostragens.Index_AmostraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtdeRegistrosNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.QtdeRegistrosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtdeRegistrosNull()
            Me(Me.tableAmostragens.QtdeRegistrosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomePontoNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.NomePontoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomePontoNull()
            Me(Me.tableAmostragens.NomePontoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipo_ConeNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Tipo_ConeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipo_ConeNull()
            Me(Me.tableAmostragens.Tipo_ConeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsData_TimeNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Data_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetData_TimeNull()
            Me(Me.tableAmostragens.Data_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Latitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_NumNull()
            Me(Me.tableAmostragens.Latitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_OrientacaoNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Latitude_OrientacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_OrientacaoNull()
            Me(Me.tableAmostragens.Latitude_OrientacaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIntervaloAquisicaoNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.IntervaloAquisicaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIntervaloAquisicaoNull()
            Me(Me.tableAmostragens.IntervaloAquisicaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_MaxNNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_MaxNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_MaxNNull()
            Me(Me.tableAmostragens.RP_MaxNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_MaxPaNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_MaxPaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_MaxPaNull()
            Me(Me.tableAmostragens.RP_MaxPaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProf_RPMaxNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Prof_RPMaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProf_RPMaxNull()
            Me(Me.tableAmostragens.Prof_RPMaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoAmostragemNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.TipoAmostragemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoAmostragemNull()
            Me(Me.tableAmostragens.TipoAmostragemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_NumNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Longitude_NumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_NumNull()
            Me(Me.tableAmostragens.Longitude_NumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_OrientacaoNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Longitude_OrientacaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_OrientacaoNull()
            Me(Me.tableAmostragens.Longitude_OrientacaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_CalcNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_CalcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_CalcNull()
            Me(Me.tableAmostragens.RP_CalcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_Num1Null() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Latitude_Num1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_Num1Null()
            Me(Me.tableAmostragens.Latitude_Num1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_MaxN1Null() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_MaxN1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_MaxN1Null()
            Me(Me.tableAmostragens.RP_MaxN1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_MaxPa1Null() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_MaxPa1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_MaxPa1Null()
            Me(Me.tableAmostragens.RP_MaxPa1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_MaxKgNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.RP_MaxKgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_MaxKgNull()
            Me(Me.tableAmostragens.RP_MaxKgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_DecimalNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Latitude_DecimalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_DecimalNull()
            Me(Me.tableAmostragens.Latitude_DecimalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_DecimalNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Longitude_DecimalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_DecimalNull()
            Me(Me.tableAmostragens.Longitude_DecimalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_EastingNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.UTM_EastingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_EastingNull()
            Me(Me.tableAmostragens.UTM_EastingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUTM_NorthingNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.UTM_NorthingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUTM_NorthingNull()
            Me(Me.tableAmostragens.UTM_NorthingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLatitude_StringNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Latitude_StringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLatitude_StringNull()
            Me(Me.tableAmostragens.Latitude_StringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLongitude_StringNull() As Boolean
            Return Me.IsNull(Me.tableAmostragens.Longitude_StringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLongitude_StringNull()
            Me(Me.tableAmostragens.Longitude_StringColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AquisicoesRow
        Inherits Global.System.Data.DataRow
        
        Private tableAquisicoes As AquisicoesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAquisicoes = CType(Me.Table,AquisicoesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index_Amostra() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.Index_AmostraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index_Amostra' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.Index_AmostraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Index_Registro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.Index_RegistroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Index_Registro' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.Index_RegistroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Profundidade() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.ProfundidadeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Profundidade' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.ProfundidadeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.RP_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_N' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.RP_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_Pa() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.RP_PaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_Pa' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.RP_PaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RP_Kg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAquisicoes.RP_KgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RP_Kg' in table 'Aquisicoes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAquisicoes.RP_KgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndex_AmostraNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.Index_AmostraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndex_AmostraNull()
            Me(Me.tableAquisicoes.Index_AmostraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndex_RegistroNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.Index_RegistroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndex_RegistroNull()
            Me(Me.tableAquisicoes.Index_RegistroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProfundidadeNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.ProfundidadeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProfundidadeNull()
            Me(Me.tableAquisicoes.ProfundidadeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_NNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.RP_NColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_NNull()
            Me(Me.tableAquisicoes.RP_NColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_PaNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.RP_PaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_PaNull()
            Me(Me.tableAquisicoes.RP_PaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRP_KgNull() As Boolean
            Return Me.IsNull(Me.tableAquisicoes.RP_KgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRP_KgNull()
            Me(Me.tableAquisicoes.RP_KgColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class EquipamentoRow
        Inherits Global.System.Data.DataRow
        
        Private tableEquipamento As EquipamentoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEquipamento = CType(Me.Table,EquipamentoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EqIndex() As Integer
            Get
                Return CType(Me(Me.tableEquipamento.EqIndexColumn),Integer)
            End Get
            Set
                Me(Me.tableEquipamento.EqIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EqId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.EqIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EqId' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.EqIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Nome' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descricao() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.DescricaoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descricao' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.DescricaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Versao() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.VersaoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Versao' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.VersaoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TagEquip() As String
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.TagEquipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TagEquip' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.TagEquipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInicial() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.DataInicialColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataInicial' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.DataInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFinal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.DataFinalColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataFinal' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.DataFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDwl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEquipamento.DataDwlColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DataDwl' in table 'Equipamento' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEquipamento.DataDwlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEqIdNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.EqIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEqIdNull()
            Me(Me.tableEquipamento.EqIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableEquipamento.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescricaoNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.DescricaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescricaoNull()
            Me(Me.tableEquipamento.DescricaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersaoNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.VersaoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersaoNull()
            Me(Me.tableEquipamento.VersaoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTagEquipNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.TagEquipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTagEquipNull()
            Me(Me.tableEquipamento.TagEquipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataInicialNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.DataInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataInicialNull()
            Me(Me.tableEquipamento.DataInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFinalNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.DataFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFinalNull()
            Me(Me.tableEquipamento.DataFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataDwlNull() As Boolean
            Return Me.IsNull(Me.tableEquipamento.DataDwlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataDwlNull()
            Me(Me.tableEquipamento.DataDwlColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InformationRow
        Inherits Global.System.Data.DataRow
        
        Private tableInformation As InformationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInformation = CType(Me.Table,InformationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VersionMajor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInformation.VersionMajorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VersionMajor' in table 'Information' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInformation.VersionMajorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VersionMinor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInformation.VersionMinorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VersionMinor' in table 'Information' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInformation.VersionMinorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VersionBuild() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInformation.VersionBuildColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VersionBuild' in table 'Information' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInformation.VersionBuildColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Revision() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInformation.RevisionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Revision' in table 'Information' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInformation.RevisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableInformation.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Data' in table 'Information' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInformation.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionMajorNull() As Boolean
            Return Me.IsNull(Me.tableInformation.VersionMajorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionMajorNull()
            Me(Me.tableInformation.VersionMajorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionMinorNull() As Boolean
            Return Me.IsNull(Me.tableInformation.VersionMinorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionMinorNull()
            Me(Me.tableInformation.VersionMinorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersionBuildNull() As Boolean
            Return Me.IsNull(Me.tableInformation.VersionBuildColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersionBuildNull()
            Me(Me.tableInformation.VersionBuildColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevisionNull() As Boolean
            Return Me.IsNull(Me.tableInformation.RevisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevisionNull()
            Me(Me.tableInformation.RevisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableInformation.DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataNull()
            Me(Me.tableInformation.DataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AmostragensRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AmostragensRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AmostragensRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AmostragensRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AquisicoesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AquisicoesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AquisicoesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AquisicoesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class EquipamentoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EquipamentoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As EquipamentoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As EquipamentoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InformationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As InformationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As InformationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As InformationRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
