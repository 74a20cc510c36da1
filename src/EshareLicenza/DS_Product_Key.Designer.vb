Namespace EshareLicenza
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(True),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_Product_Key"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class DS_Product_Key
    Inherits Global.System.Data.DataSet
    
    Private tableCO_CLIFOR_CRM_LICENZA As CO_CLIFOR_CRM_LICENZADataTable
    
    Private tableCO_CLIFOR_CRM_MODULI As CO_CLIFOR_CRM_MODULIDataTable
    
    Private tableSTD_MODULI As STD_MODULIDataTable
    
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
            If (Not (ds.Tables("CO_CLIFOR_CRM_LICENZA")) Is Nothing) Then
                MyBase.Tables.Add(New CO_CLIFOR_CRM_LICENZADataTable(ds.Tables("CO_CLIFOR_CRM_LICENZA")))
            End If
            If (Not (ds.Tables("CO_CLIFOR_CRM_MODULI")) Is Nothing) Then
                MyBase.Tables.Add(New CO_CLIFOR_CRM_MODULIDataTable(ds.Tables("CO_CLIFOR_CRM_MODULI")))
            End If
            If (Not (ds.Tables("STD_MODULI")) Is Nothing) Then
                MyBase.Tables.Add(New STD_MODULIDataTable(ds.Tables("STD_MODULI")))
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
    Public ReadOnly Property CO_CLIFOR_CRM_LICENZA() As CO_CLIFOR_CRM_LICENZADataTable
        Get
            Return Me.tableCO_CLIFOR_CRM_LICENZA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CO_CLIFOR_CRM_MODULI() As CO_CLIFOR_CRM_MODULIDataTable
        Get
            Return Me.tableCO_CLIFOR_CRM_MODULI
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property STD_MODULI() As STD_MODULIDataTable
        Get
            Return Me.tableSTD_MODULI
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
        Dim cln As DS_Product_Key = CType(MyBase.Clone,DS_Product_Key)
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
            If (Not (ds.Tables("CO_CLIFOR_CRM_LICENZA")) Is Nothing) Then
                MyBase.Tables.Add(New CO_CLIFOR_CRM_LICENZADataTable(ds.Tables("CO_CLIFOR_CRM_LICENZA")))
            End If
            If (Not (ds.Tables("CO_CLIFOR_CRM_MODULI")) Is Nothing) Then
                MyBase.Tables.Add(New CO_CLIFOR_CRM_MODULIDataTable(ds.Tables("CO_CLIFOR_CRM_MODULI")))
            End If
            If (Not (ds.Tables("STD_MODULI")) Is Nothing) Then
                MyBase.Tables.Add(New STD_MODULIDataTable(ds.Tables("STD_MODULI")))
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
        Me.tableCO_CLIFOR_CRM_LICENZA = CType(MyBase.Tables("CO_CLIFOR_CRM_LICENZA"),CO_CLIFOR_CRM_LICENZADataTable)
        If (initTable = true) Then
            If (Not (Me.tableCO_CLIFOR_CRM_LICENZA) Is Nothing) Then
                Me.tableCO_CLIFOR_CRM_LICENZA.InitVars
            End If
        End If
        Me.tableCO_CLIFOR_CRM_MODULI = CType(MyBase.Tables("CO_CLIFOR_CRM_MODULI"),CO_CLIFOR_CRM_MODULIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCO_CLIFOR_CRM_MODULI) Is Nothing) Then
                Me.tableCO_CLIFOR_CRM_MODULI.InitVars
            End If
        End If
        Me.tableSTD_MODULI = CType(MyBase.Tables("STD_MODULI"),STD_MODULIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSTD_MODULI) Is Nothing) Then
                Me.tableSTD_MODULI.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_Product_Key"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DS_Product_Key.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCO_CLIFOR_CRM_LICENZA = New CO_CLIFOR_CRM_LICENZADataTable()
        MyBase.Tables.Add(Me.tableCO_CLIFOR_CRM_LICENZA)
        Me.tableCO_CLIFOR_CRM_MODULI = New CO_CLIFOR_CRM_MODULIDataTable()
        MyBase.Tables.Add(Me.tableCO_CLIFOR_CRM_MODULI)
        Me.tableSTD_MODULI = New STD_MODULIDataTable()
        MyBase.Tables.Add(Me.tableSTD_MODULI)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCO_CLIFOR_CRM_LICENZA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCO_CLIFOR_CRM_MODULI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSTD_MODULI() As Boolean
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
        Dim ds As DS_Product_Key = New DS_Product_Key()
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
    
    Public Delegate Sub CO_CLIFOR_CRM_LICENZARowChangeEventHandler(ByVal sender As Object, ByVal e As CO_CLIFOR_CRM_LICENZARowChangeEvent)
    
    Public Delegate Sub CO_CLIFOR_CRM_MODULIRowChangeEventHandler(ByVal sender As Object, ByVal e As CO_CLIFOR_CRM_MODULIRowChangeEvent)
    
    Public Delegate Sub STD_MODULIRowChangeEventHandler(ByVal sender As Object, ByVal e As STD_MODULIRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CO_CLIFOR_CRM_LICENZADataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncod_anagra As Global.System.Data.DataColumn
        
        Private columnproductkey As Global.System.Data.DataColumn
        
        Private columnData_scadenza_licenza As Global.System.Data.DataColumn
        
        Private columnNum_utenti As Global.System.Data.DataColumn
        
        Private columnimage As Global.System.Data.DataColumn
        
        Private columnid_documento_collegato As Global.System.Data.DataColumn
        
        Private columnVersione_e As Global.System.Data.DataColumn
        
        Private columnStato_bagkup_e As Global.System.Data.DataColumn
        
        Private columneshare_versione As Global.System.Data.DataColumn
        
        Private columneshareDatabackup As Global.System.Data.DataColumn
        
        Private columneshareDownloadAbilitato As Global.System.Data.DataColumn
        
        Private columneshareDownloadMessaggioCliente As Global.System.Data.DataColumn
        
        Private columnesharesqlBlocca As Global.System.Data.DataColumn
        
        Private columnesharesqlStato As Global.System.Data.DataColumn
        
        Private columnesharesqlData As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CO_CLIFOR_CRM_LICENZA"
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
        Public ReadOnly Property cod_anagraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_anagra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property productkeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproductkey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Data_scadenza_licenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_scadenza_licenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Num_utentiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum_utenti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property id_documento_collegatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_documento_collegato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Versione_eColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersione_e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Stato_bagkup_eColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato_bagkup_e
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eshare_versioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneshare_versione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eshareDatabackupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneshareDatabackup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eshareDownloadAbilitatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneshareDownloadAbilitato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eshareDownloadMessaggioClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneshareDownloadMessaggioCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property esharesqlBloccaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesharesqlBlocca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property esharesqlStatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesharesqlStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property esharesqlDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesharesqlData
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CO_CLIFOR_CRM_LICENZARow
            Get
                Return CType(Me.Rows(index),CO_CLIFOR_CRM_LICENZARow)
            End Get
        End Property
        
        Public Event CO_CLIFOR_CRM_LICENZARowChanging As CO_CLIFOR_CRM_LICENZARowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_LICENZARowChanged As CO_CLIFOR_CRM_LICENZARowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_LICENZARowDeleting As CO_CLIFOR_CRM_LICENZARowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_LICENZARowDeleted As CO_CLIFOR_CRM_LICENZARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCO_CLIFOR_CRM_LICENZARow(ByVal row As CO_CLIFOR_CRM_LICENZARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCO_CLIFOR_CRM_LICENZARow( _
                    ByVal cod_anagra As String,  _
                    ByVal productkey As String,  _
                    ByVal Data_scadenza_licenza As Date,  _
                    ByVal Num_utenti As Integer,  _
                    ByVal image() As Byte,  _
                    ByVal id_documento_collegato As Integer,  _
                    ByVal Versione_e As String,  _
                    ByVal Stato_bagkup_e As String,  _
                    ByVal eshare_versione As String,  _
                    ByVal eshareDatabackup As Date,  _
                    ByVal eshareDownloadAbilitato As Boolean,  _
                    ByVal eshareDownloadMessaggioCliente As String,  _
                    ByVal esharesqlBlocca As Boolean,  _
                    ByVal esharesqlStato As String,  _
                    ByVal esharesqlData As Date) As CO_CLIFOR_CRM_LICENZARow
            Dim rowCO_CLIFOR_CRM_LICENZARow As CO_CLIFOR_CRM_LICENZARow = CType(Me.NewRow,CO_CLIFOR_CRM_LICENZARow)
            Dim columnValuesArray() As Object = New Object() {cod_anagra, productkey, Data_scadenza_licenza, Num_utenti, image, id_documento_collegato, Versione_e, Stato_bagkup_e, eshare_versione, eshareDatabackup, eshareDownloadAbilitato, eshareDownloadMessaggioCliente, esharesqlBlocca, esharesqlStato, esharesqlData}
            rowCO_CLIFOR_CRM_LICENZARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCO_CLIFOR_CRM_LICENZARow)
            Return rowCO_CLIFOR_CRM_LICENZARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycod_anagra(ByVal cod_anagra As String) As CO_CLIFOR_CRM_LICENZARow
            Return CType(Me.Rows.Find(New Object() {cod_anagra}),CO_CLIFOR_CRM_LICENZARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CO_CLIFOR_CRM_LICENZADataTable = CType(MyBase.Clone,CO_CLIFOR_CRM_LICENZADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CO_CLIFOR_CRM_LICENZADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncod_anagra = MyBase.Columns("cod_anagra")
            Me.columnproductkey = MyBase.Columns("productkey")
            Me.columnData_scadenza_licenza = MyBase.Columns("Data_scadenza_licenza")
            Me.columnNum_utenti = MyBase.Columns("Num_utenti")
            Me.columnimage = MyBase.Columns("image")
            Me.columnid_documento_collegato = MyBase.Columns("id_documento_collegato")
            Me.columnVersione_e = MyBase.Columns("Versione_e")
            Me.columnStato_bagkup_e = MyBase.Columns("Stato_bagkup_e")
            Me.columneshare_versione = MyBase.Columns("eshare_versione")
            Me.columneshareDatabackup = MyBase.Columns("eshareDatabackup")
            Me.columneshareDownloadAbilitato = MyBase.Columns("eshareDownloadAbilitato")
            Me.columneshareDownloadMessaggioCliente = MyBase.Columns("eshareDownloadMessaggioCliente")
            Me.columnesharesqlBlocca = MyBase.Columns("esharesqlBlocca")
            Me.columnesharesqlStato = MyBase.Columns("esharesqlStato")
            Me.columnesharesqlData = MyBase.Columns("esharesqlData")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncod_anagra = New Global.System.Data.DataColumn("cod_anagra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_anagra)
            Me.columnproductkey = New Global.System.Data.DataColumn("productkey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproductkey)
            Me.columnData_scadenza_licenza = New Global.System.Data.DataColumn("Data_scadenza_licenza", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_scadenza_licenza)
            Me.columnNum_utenti = New Global.System.Data.DataColumn("Num_utenti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum_utenti)
            Me.columnimage = New Global.System.Data.DataColumn("image", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage)
            Me.columnid_documento_collegato = New Global.System.Data.DataColumn("id_documento_collegato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_documento_collegato)
            Me.columnVersione_e = New Global.System.Data.DataColumn("Versione_e", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersione_e)
            Me.columnStato_bagkup_e = New Global.System.Data.DataColumn("Stato_bagkup_e", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato_bagkup_e)
            Me.columneshare_versione = New Global.System.Data.DataColumn("eshare_versione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneshare_versione)
            Me.columneshareDatabackup = New Global.System.Data.DataColumn("eshareDatabackup", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneshareDatabackup)
            Me.columneshareDownloadAbilitato = New Global.System.Data.DataColumn("eshareDownloadAbilitato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneshareDownloadAbilitato)
            Me.columneshareDownloadMessaggioCliente = New Global.System.Data.DataColumn("eshareDownloadMessaggioCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneshareDownloadMessaggioCliente)
            Me.columnesharesqlBlocca = New Global.System.Data.DataColumn("esharesqlBlocca", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesharesqlBlocca)
            Me.columnesharesqlStato = New Global.System.Data.DataColumn("esharesqlStato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesharesqlStato)
            Me.columnesharesqlData = New Global.System.Data.DataColumn("esharesqlData", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesharesqlData)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncod_anagra}, true))
            Me.columncod_anagra.AllowDBNull = false
            Me.columncod_anagra.Unique = true
            Me.columncod_anagra.MaxLength = 6
            Me.columnproductkey.AllowDBNull = false
            Me.columnproductkey.MaxLength = 50
            Me.columnVersione_e.MaxLength = 15
            Me.columnStato_bagkup_e.MaxLength = 500
            Me.columneshare_versione.MaxLength = 15
            Me.columneshareDownloadMessaggioCliente.MaxLength = 250
            Me.columnesharesqlStato.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCO_CLIFOR_CRM_LICENZARow() As CO_CLIFOR_CRM_LICENZARow
            Return CType(Me.NewRow,CO_CLIFOR_CRM_LICENZARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CO_CLIFOR_CRM_LICENZARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CO_CLIFOR_CRM_LICENZARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CO_CLIFOR_CRM_LICENZARowChanged(Me, New CO_CLIFOR_CRM_LICENZARowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_LICENZARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CO_CLIFOR_CRM_LICENZARowChanging(Me, New CO_CLIFOR_CRM_LICENZARowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_LICENZARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CO_CLIFOR_CRM_LICENZARowDeleted(Me, New CO_CLIFOR_CRM_LICENZARowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_LICENZARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CO_CLIFOR_CRM_LICENZARowDeleting(Me, New CO_CLIFOR_CRM_LICENZARowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_LICENZARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCO_CLIFOR_CRM_LICENZARow(ByVal row As CO_CLIFOR_CRM_LICENZARow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_Product_Key = New DS_Product_Key()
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
            attribute2.FixedValue = "CO_CLIFOR_CRM_LICENZADataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CO_CLIFOR_CRM_MODULIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columncod_anagra As Global.System.Data.DataColumn
        
        Private columnNomeModulo As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnScadenzaModulo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CO_CLIFOR_CRM_MODULI"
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cod_anagraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncod_anagra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScadenzaModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScadenzaModulo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CO_CLIFOR_CRM_MODULIRow
            Get
                Return CType(Me.Rows(index),CO_CLIFOR_CRM_MODULIRow)
            End Get
        End Property
        
        Public Event CO_CLIFOR_CRM_MODULIRowChanging As CO_CLIFOR_CRM_MODULIRowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_MODULIRowChanged As CO_CLIFOR_CRM_MODULIRowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_MODULIRowDeleting As CO_CLIFOR_CRM_MODULIRowChangeEventHandler
        
        Public Event CO_CLIFOR_CRM_MODULIRowDeleted As CO_CLIFOR_CRM_MODULIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCO_CLIFOR_CRM_MODULIRow(ByVal row As CO_CLIFOR_CRM_MODULIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCO_CLIFOR_CRM_MODULIRow(ByVal id As Integer, ByVal cod_anagra As String, ByVal NomeModulo As String, ByVal Descrizione As String, ByVal ScadenzaModulo As Date) As CO_CLIFOR_CRM_MODULIRow
            Dim rowCO_CLIFOR_CRM_MODULIRow As CO_CLIFOR_CRM_MODULIRow = CType(Me.NewRow,CO_CLIFOR_CRM_MODULIRow)
            Dim columnValuesArray() As Object = New Object() {id, cod_anagra, NomeModulo, Descrizione, ScadenzaModulo}
            rowCO_CLIFOR_CRM_MODULIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCO_CLIFOR_CRM_MODULIRow)
            Return rowCO_CLIFOR_CRM_MODULIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByid(ByVal id As Integer) As CO_CLIFOR_CRM_MODULIRow
            Return CType(Me.Rows.Find(New Object() {id}),CO_CLIFOR_CRM_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CO_CLIFOR_CRM_MODULIDataTable = CType(MyBase.Clone,CO_CLIFOR_CRM_MODULIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CO_CLIFOR_CRM_MODULIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columncod_anagra = MyBase.Columns("cod_anagra")
            Me.columnNomeModulo = MyBase.Columns("NomeModulo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnScadenzaModulo = MyBase.Columns("ScadenzaModulo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columncod_anagra = New Global.System.Data.DataColumn("cod_anagra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncod_anagra)
            Me.columnNomeModulo = New Global.System.Data.DataColumn("NomeModulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeModulo)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnScadenzaModulo = New Global.System.Data.DataColumn("ScadenzaModulo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScadenzaModulo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columncod_anagra.AllowDBNull = false
            Me.columncod_anagra.MaxLength = 6
            Me.columnNomeModulo.AllowDBNull = false
            Me.columnNomeModulo.MaxLength = 20
            Me.columnDescrizione.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCO_CLIFOR_CRM_MODULIRow() As CO_CLIFOR_CRM_MODULIRow
            Return CType(Me.NewRow,CO_CLIFOR_CRM_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CO_CLIFOR_CRM_MODULIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CO_CLIFOR_CRM_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CO_CLIFOR_CRM_MODULIRowChanged(Me, New CO_CLIFOR_CRM_MODULIRowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CO_CLIFOR_CRM_MODULIRowChanging(Me, New CO_CLIFOR_CRM_MODULIRowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CO_CLIFOR_CRM_MODULIRowDeleted(Me, New CO_CLIFOR_CRM_MODULIRowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CO_CLIFOR_CRM_MODULIRowDeleting(Me, New CO_CLIFOR_CRM_MODULIRowChangeEvent(CType(e.Row,CO_CLIFOR_CRM_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCO_CLIFOR_CRM_MODULIRow(ByVal row As CO_CLIFOR_CRM_MODULIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_Product_Key = New DS_Product_Key()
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
            attribute2.FixedValue = "CO_CLIFOR_CRM_MODULIDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class STD_MODULIDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNomeModulo As Global.System.Data.DataColumn
        
        Private columnScadenzaModulo As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "STD_MODULI"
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
        Public ReadOnly Property NomeModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ScadenzaModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScadenzaModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As STD_MODULIRow
            Get
                Return CType(Me.Rows(index),STD_MODULIRow)
            End Get
        End Property
        
        Public Event STD_MODULIRowChanging As STD_MODULIRowChangeEventHandler
        
        Public Event STD_MODULIRowChanged As STD_MODULIRowChangeEventHandler
        
        Public Event STD_MODULIRowDeleting As STD_MODULIRowChangeEventHandler
        
        Public Event STD_MODULIRowDeleted As STD_MODULIRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSTD_MODULIRow(ByVal row As STD_MODULIRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSTD_MODULIRow(ByVal NomeModulo As String, ByVal ScadenzaModulo As Date, ByVal Descrizione As String) As STD_MODULIRow
            Dim rowSTD_MODULIRow As STD_MODULIRow = CType(Me.NewRow,STD_MODULIRow)
            Dim columnValuesArray() As Object = New Object() {NomeModulo, ScadenzaModulo, Descrizione}
            rowSTD_MODULIRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSTD_MODULIRow)
            Return rowSTD_MODULIRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNomeModulo(ByVal NomeModulo As String) As STD_MODULIRow
            Return CType(Me.Rows.Find(New Object() {NomeModulo}),STD_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As STD_MODULIDataTable = CType(MyBase.Clone,STD_MODULIDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New STD_MODULIDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNomeModulo = MyBase.Columns("NomeModulo")
            Me.columnScadenzaModulo = MyBase.Columns("ScadenzaModulo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNomeModulo = New Global.System.Data.DataColumn("NomeModulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeModulo)
            Me.columnScadenzaModulo = New Global.System.Data.DataColumn("ScadenzaModulo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScadenzaModulo)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNomeModulo}, true))
            Me.columnNomeModulo.AllowDBNull = false
            Me.columnNomeModulo.Unique = true
            Me.columnNomeModulo.MaxLength = 20
            Me.columnDescrizione.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSTD_MODULIRow() As STD_MODULIRow
            Return CType(Me.NewRow,STD_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New STD_MODULIRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(STD_MODULIRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent STD_MODULIRowChanged(Me, New STD_MODULIRowChangeEvent(CType(e.Row,STD_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent STD_MODULIRowChanging(Me, New STD_MODULIRowChangeEvent(CType(e.Row,STD_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent STD_MODULIRowDeleted(Me, New STD_MODULIRowChangeEvent(CType(e.Row,STD_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent STD_MODULIRowDeleting(Me, New STD_MODULIRowChangeEvent(CType(e.Row,STD_MODULIRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSTD_MODULIRow(ByVal row As STD_MODULIRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_Product_Key = New DS_Product_Key()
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
            attribute2.FixedValue = "STD_MODULIDataTable"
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
    Public Class CO_CLIFOR_CRM_LICENZARow
        Inherits Global.System.Data.DataRow
        
        Private tableCO_CLIFOR_CRM_LICENZA As CO_CLIFOR_CRM_LICENZADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCO_CLIFOR_CRM_LICENZA = CType(Me.Table,CO_CLIFOR_CRM_LICENZADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_anagra() As String
            Get
                Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.cod_anagraColumn),String)
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.cod_anagraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property productkey() As String
            Get
                Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.productkeyColumn),String)
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.productkeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data_scadenza_licenza() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.Data_scadenza_licenzaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data_scadenza_licenza' nella tabella 'CO_CLIFOR_CRM_LICENZA' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.Data_scadenza_licenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Num_utenti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.Num_utentiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Num_utenti' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.Num_utentiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property image() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.imageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'image' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.imageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id_documento_collegato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.id_documento_collegatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'id_documento_collegato' nella tabella 'CO_CLIFOR_CRM_LICENZ"& _ 
                            "A' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.id_documento_collegatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Versione_e() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.Versione_eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Versione_e' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.Versione_eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato_bagkup_e() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.Stato_bagkup_eColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato_bagkup_e' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.Stato_bagkup_eColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eshare_versione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshare_versioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'eshare_versione' nella tabella 'CO_CLIFOR_CRM_LICENZA' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshare_versioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eshareDatabackup() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDatabackupColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'eshareDatabackup' nella tabella 'CO_CLIFOR_CRM_LICENZA' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDatabackupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eshareDownloadAbilitato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadAbilitatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'eshareDownloadAbilitato' nella tabella 'CO_CLIFOR_CRM_LICENZ"& _ 
                            "A' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadAbilitatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eshareDownloadMessaggioCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadMessaggioClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'eshareDownloadMessaggioCliente' nella tabella 'CO_CLIFOR_CR"& _ 
                            "M_LICENZA' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadMessaggioClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esharesqlBlocca() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlBloccaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'esharesqlBlocca' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlBloccaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esharesqlStato() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlStatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'esharesqlStato' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esharesqlData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'esharesqlData' nella tabella 'CO_CLIFOR_CRM_LICENZA' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsData_scadenza_licenzaNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.Data_scadenza_licenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetData_scadenza_licenzaNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.Data_scadenza_licenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNum_utentiNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.Num_utentiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNum_utentiNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.Num_utentiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimageNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.imageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimageNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.imageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isid_documento_collegatoNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.id_documento_collegatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setid_documento_collegatoNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.id_documento_collegatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVersione_eNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.Versione_eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVersione_eNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.Versione_eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStato_bagkup_eNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.Stato_bagkup_eColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStato_bagkup_eNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.Stato_bagkup_eColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iseshare_versioneNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.eshare_versioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Seteshare_versioneNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshare_versioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseshareDatabackupNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDatabackupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteshareDatabackupNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDatabackupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseshareDownloadAbilitatoNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadAbilitatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteshareDownloadAbilitatoNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadAbilitatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseshareDownloadMessaggioClienteNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadMessaggioClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteshareDownloadMessaggioClienteNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.eshareDownloadMessaggioClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsesharesqlBloccaNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlBloccaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetesharesqlBloccaNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlBloccaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsesharesqlStatoNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetesharesqlStatoNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsesharesqlDataNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetesharesqlDataNull()
            Me(Me.tableCO_CLIFOR_CRM_LICENZA.esharesqlDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CO_CLIFOR_CRM_MODULIRow
        Inherits Global.System.Data.DataRow
        
        Private tableCO_CLIFOR_CRM_MODULI As CO_CLIFOR_CRM_MODULIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCO_CLIFOR_CRM_MODULI = CType(Me.Table,CO_CLIFOR_CRM_MODULIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableCO_CLIFOR_CRM_MODULI.idColumn),Integer)
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_MODULI.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cod_anagra() As String
            Get
                Return CType(Me(Me.tableCO_CLIFOR_CRM_MODULI.cod_anagraColumn),String)
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_MODULI.cod_anagraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NomeModulo() As String
            Get
                Return CType(Me(Me.tableCO_CLIFOR_CRM_MODULI.NomeModuloColumn),String)
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_MODULI.NomeModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_MODULI.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'CO_CLIFOR_CRM_MODULI' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_MODULI.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScadenzaModulo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCO_CLIFOR_CRM_MODULI.ScadenzaModuloColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScadenzaModulo' nella tabella 'CO_CLIFOR_CRM_MODULI' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCO_CLIFOR_CRM_MODULI.ScadenzaModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_MODULI.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableCO_CLIFOR_CRM_MODULI.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScadenzaModuloNull() As Boolean
            Return Me.IsNull(Me.tableCO_CLIFOR_CRM_MODULI.ScadenzaModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScadenzaModuloNull()
            Me(Me.tableCO_CLIFOR_CRM_MODULI.ScadenzaModuloColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class STD_MODULIRow
        Inherits Global.System.Data.DataRow
        
        Private tableSTD_MODULI As STD_MODULIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSTD_MODULI = CType(Me.Table,STD_MODULIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NomeModulo() As String
            Get
                Return CType(Me(Me.tableSTD_MODULI.NomeModuloColumn),String)
            End Get
            Set
                Me(Me.tableSTD_MODULI.NomeModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScadenzaModulo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSTD_MODULI.ScadenzaModuloColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScadenzaModulo' nella tabella 'STD_MODULI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTD_MODULI.ScadenzaModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableSTD_MODULI.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'STD_MODULI' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTD_MODULI.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScadenzaModuloNull() As Boolean
            Return Me.IsNull(Me.tableSTD_MODULI.ScadenzaModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScadenzaModuloNull()
            Me(Me.tableSTD_MODULI.ScadenzaModuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableSTD_MODULI.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableSTD_MODULI.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CO_CLIFOR_CRM_LICENZARowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CO_CLIFOR_CRM_LICENZARow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CO_CLIFOR_CRM_LICENZARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CO_CLIFOR_CRM_LICENZARow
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
    Public Class CO_CLIFOR_CRM_MODULIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CO_CLIFOR_CRM_MODULIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CO_CLIFOR_CRM_MODULIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CO_CLIFOR_CRM_MODULIRow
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
    Public Class STD_MODULIRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As STD_MODULIRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As STD_MODULIRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As STD_MODULIRow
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
End Namespace
