using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using System.Xml;
using System.Xml.Schema;
using System.Xml.Serialization;

namespace FrmMaterials
{
	[Serializable]
	[DesignerCategory("code")]
	[ToolboxItem(true)]
	[System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
	[System.ComponentModel.Design.HelpKeyword("vs.data.DataSet")]
	[XmlRoot("DataSet1")]
	[XmlSchemaProvider("GetTypedDataSetSchema")]
	public partial class DataSet1 : DataSet
	{
		private ACIDataTable tableACI;
		private BS8110DataTable tableBS8110;
		private CEBDataTable tableCEB;
		private EC2DataTable tableEC2;
		private GB50010DataTable tableGB50010;
		private UsuariDataTable tableUsuari;
		private _EHE__HA_DataTable _tableEHE__HA_;
		private _EHE__HP_DataTable _tableEHE__HP_;
		private SchemaSerializationMode _schemaSerializationMode = SchemaSerializationMode.IncludeSchema;

		[DebuggerNonUserCode]
		public DataSet1()
		{
			BeginInit();
			InitClass();
			CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
			base.Tables.CollectionChanged += schemaChangedHandler;
			base.Relations.CollectionChanged += schemaChangedHandler;
			EndInit();
		}

		[DebuggerNonUserCode]
		protected DataSet1(SerializationInfo info, StreamingContext context) : base(info, context, false)
		{
			if (IsBinarySerialized(info, context))
			{
				InitVars(false);
				CollectionChangeEventHandler schemaChangedHandler1 = new CollectionChangeEventHandler(SchemaChanged);
				Tables.CollectionChanged += schemaChangedHandler1;
				Relations.CollectionChanged += schemaChangedHandler1;
			}
			else
			{
				string strSchema = Convert.ToString(info.GetValue("XmlSchema", typeof(string)));
				if (DetermineSchemaSerializationMode(info, context) == SchemaSerializationMode.IncludeSchema)
				{
					DataSet ds = new DataSet();
					ds.ReadXmlSchema(CreateSchemaReader(strSchema));
					if (ds.Tables["ACI"] != null)
					{
						base.Tables.Add(new ACIDataTable(ds.Tables["ACI"]));
					}
					if (ds.Tables["BS8110"] != null)
					{
						base.Tables.Add(new BS8110DataTable(ds.Tables["BS8110"]));
					}
					if (ds.Tables["CEB"] != null)
					{
						base.Tables.Add(new CEBDataTable(ds.Tables["CEB"]));
					}
					if (ds.Tables["EC2"] != null)
					{
						base.Tables.Add(new EC2DataTable(ds.Tables["EC2"]));
					}
					if (ds.Tables["GB50010"] != null)
					{
						base.Tables.Add(new GB50010DataTable(ds.Tables["GB50010"]));
					}
					if (ds.Tables["Usuari"] != null)
					{
						base.Tables.Add(new UsuariDataTable(ds.Tables["Usuari"]));
					}
					if (ds.Tables["EHE (HA)"] != null)
					{
						base.Tables.Add(new _EHE__HA_DataTable(ds.Tables["EHE (HA)"]));
					}
					if (ds.Tables["EHE (HP)"] != null)
					{
						base.Tables.Add(new _EHE__HP_DataTable(ds.Tables["EHE (HP)"]));
					}
					DataSetName = ds.DataSetName;
					Prefix = ds.Prefix;
					Namespace = ds.Namespace;
					Locale = ds.Locale;
					CaseSensitive = ds.CaseSensitive;
					EnforceConstraints = ds.EnforceConstraints;
					Merge(ds, false, MissingSchemaAction.Add);
					InitVars();
				}
				else
				{
					ReadXmlSchema(CreateSchemaReader(strSchema));
				}
				GetSerializationData(info, context);
				CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
				base.Tables.CollectionChanged += schemaChangedHandler;
				Relations.CollectionChanged += schemaChangedHandler;
			}
		}

		private static XmlReader CreateSchemaReader(string strSchema)
		{
			XmlTextReader reader = new XmlTextReader(new StringReader(strSchema));
			reader.XmlResolver = null;
			reader.DtdProcessing = DtdProcessing.Prohibit;
			return reader;
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Browsable(false)]
		[DebuggerNonUserCode]
		public ACIDataTable ACI
		{
			get { return tableACI; }
		}

		[DebuggerNonUserCode]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Browsable(false)]
		public BS8110DataTable BS8110
		{
			get { return tableBS8110; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Browsable(false)]
		[DebuggerNonUserCode]
		public CEBDataTable CEB
		{
			get { return tableCEB; }
		}

		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[DebuggerNonUserCode]
		public EC2DataTable EC2
		{
			get { return tableEC2; }
		}

		[DebuggerNonUserCode]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Browsable(false)]
		public GB50010DataTable GB50010
		{
			get { return tableGB50010; }
		}

		[DebuggerNonUserCode]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public UsuariDataTable Usuari
		{
			get { return tableUsuari; }
		}

		[DebuggerNonUserCode]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public _EHE__HA_DataTable _EHE__HA_
		{
			get { return _tableEHE__HA_; }
		}

		[Browsable(false)]
		[DebuggerNonUserCode]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public _EHE__HP_DataTable _EHE__HP_
		{
			get { return _tableEHE__HP_; }
		}

		[DebuggerNonUserCode]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		[Browsable(true)]
		public override SchemaSerializationMode SchemaSerializationMode
		{
			get { return _schemaSerializationMode; }
			set { _schemaSerializationMode = value; }
		}

		[DebuggerNonUserCode]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DataTableCollection Tables
		{
			get { return base.Tables; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DebuggerNonUserCode]
		public new DataRelationCollection Relations
		{
			get { return base.Relations; }
		}

		[DebuggerNonUserCode]
		protected override void InitializeDerivedDataSet()
		{
			BeginInit();
			InitClass();
			EndInit();
		}

		[DebuggerNonUserCode]
		public override DataSet Clone()
		{
			DataSet1 cln = (DataSet1)base.Clone();
			cln.InitVars();
			cln.SchemaSerializationMode = SchemaSerializationMode;
			return cln;
		}

		[DebuggerNonUserCode]
		protected override bool ShouldSerializeTables()
		{
			return false;
		}

		[DebuggerNonUserCode]
		protected override bool ShouldSerializeRelations()
		{
			return false;
		}

		[DebuggerNonUserCode]
		protected override void ReadXmlSerializable(XmlReader reader)
		{
			if (DetermineSchemaSerializationMode(reader) == SchemaSerializationMode.IncludeSchema)
			{
				Reset();
				DataSet ds = new DataSet();
				ds.ReadXml(reader);
				if (ds.Tables["ACI"] != null)
				{
					base.Tables.Add(new ACIDataTable(ds.Tables["ACI"]));
				}
				if (ds.Tables["BS8110"] != null)
				{
					base.Tables.Add(new BS8110DataTable(ds.Tables["BS8110"]));
				}
				if (ds.Tables["CEB"] != null)
				{
					base.Tables.Add(new CEBDataTable(ds.Tables["CEB"]));
				}
				if (ds.Tables["EC2"] != null)
				{
					base.Tables.Add(new EC2DataTable(ds.Tables["EC2"]));
				}
				if (ds.Tables["GB50010"] != null)
				{
					base.Tables.Add(new GB50010DataTable(ds.Tables["GB50010"]));
				}
				if (ds.Tables["Usuari"] != null)
				{
					base.Tables.Add(new UsuariDataTable(ds.Tables["Usuari"]));
				}
				if (ds.Tables["EHE (HA)"] != null)
				{
					base.Tables.Add(new _EHE__HA_DataTable(ds.Tables["EHE (HA)"]));
				}
				if (ds.Tables["EHE (HP)"] != null)
				{
					base.Tables.Add(new _EHE__HP_DataTable(ds.Tables["EHE (HP)"]));
				}
				DataSetName = ds.DataSetName;
				Prefix = ds.Prefix;
				Namespace = ds.Namespace;
				Locale = ds.Locale;
				CaseSensitive = ds.CaseSensitive;
				EnforceConstraints = ds.EnforceConstraints;
				Merge(ds, false, MissingSchemaAction.Add);
				InitVars();
			}
			else
			{
				ReadXml(reader);
				InitVars();
			}
		}

		[DebuggerNonUserCode]
		protected override XmlSchema GetSchemaSerializable()
		{
			MemoryStream stream = new MemoryStream();
			WriteXmlSchema(new XmlTextWriter(stream, null));
			stream.Position = 0L;
			return XmlSchema.Read(new XmlTextReader(stream), null);
		}

		[DebuggerNonUserCode]
		internal void InitVars()
		{
			InitVars(true);
		}

		[DebuggerNonUserCode]
		internal void InitVars(bool initTable)
		{
			tableACI = (ACIDataTable)base.Tables["ACI"];
			if (initTable && tableACI != null)
			{
				tableACI.InitVars();
			}
			tableBS8110 = (BS8110DataTable)base.Tables["BS8110"];
			if (initTable && tableBS8110 != null)
			{
				tableBS8110.InitVars();
			}
			tableCEB = (CEBDataTable)base.Tables["CEB"];
			if (initTable && tableCEB != null)
			{
				tableCEB.InitVars();
			}
			tableEC2 = (EC2DataTable)base.Tables["EC2"];
			if (initTable && tableEC2 != null)
			{
				tableEC2.InitVars();
			}
			tableGB50010 = (GB50010DataTable)base.Tables["GB50010"];
			if (initTable && tableGB50010 != null)
			{
				tableGB50010.InitVars();
			}
			tableUsuari = (UsuariDataTable)base.Tables["Usuari"];
			if (initTable && tableUsuari != null)
			{
				tableUsuari.InitVars();
			}
			_tableEHE__HA_ = (_EHE__HA_DataTable)base.Tables["EHE (HA)"];
			if (initTable && _tableEHE__HA_ != null)
			{
				_tableEHE__HA_.InitVars();
			}
			_tableEHE__HP_ = (_EHE__HP_DataTable)base.Tables["EHE (HP)"];
			if (initTable && _tableEHE__HP_ != null)
			{
				_tableEHE__HP_.InitVars();
			}
		}

		[DebuggerNonUserCode]
		private void InitClass()
		{
			DataSetName = "DataSet1";
			Prefix = "";
			Namespace = "http://tempuri.org/DataSet1.xsd";
			EnforceConstraints = true;
			SchemaSerializationMode = SchemaSerializationMode.IncludeSchema;
			tableACI = new ACIDataTable();
			base.Tables.Add(tableACI);
			tableBS8110 = new BS8110DataTable();
			base.Tables.Add(tableBS8110);
			tableCEB = new CEBDataTable();
			base.Tables.Add(tableCEB);
			tableEC2 = new EC2DataTable();
			base.Tables.Add(tableEC2);
			tableGB50010 = new GB50010DataTable();
			base.Tables.Add(tableGB50010);
			tableUsuari = new UsuariDataTable();
			base.Tables.Add(tableUsuari);
			_tableEHE__HA_ = new _EHE__HA_DataTable();
			base.Tables.Add(_tableEHE__HA_);
			_tableEHE__HP_ = new _EHE__HP_DataTable();
			base.Tables.Add(_tableEHE__HP_);
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeACI()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeBS8110()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeCEB()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeEC2()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeGB50010()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerializeUsuari()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerialize_EHE__HA_()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private bool ShouldSerialize_EHE__HP_()
		{
			return false;
		}

		[DebuggerNonUserCode]
		private void SchemaChanged(object sender, CollectionChangeEventArgs e)
		{
			if (e.Action == CollectionChangeAction.Remove)
			{
				InitVars();
			}
		}

		[DebuggerNonUserCode]
		public static XmlSchemaComplexType GetTypedDataSetSchema(XmlSchemaSet xs)
		{
			DataSet1 ds = new DataSet1();
			XmlSchemaComplexType type = new XmlSchemaComplexType();
			XmlSchemaSequence sequence = new XmlSchemaSequence();
			xs.Add(ds.GetSchemaSerializable());
			XmlSchemaAny any = new XmlSchemaAny();
			any.Namespace = ds.Namespace;
			sequence.Items.Add(any);
			type.Particle = sequence;
			return type;
		}

		[Serializable]
		[System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
		[XmlSchemaProvider("GetTypedTableSchema")]
		public partial class ACIDataTable : DataTable, IEnumerable
		{
			private DataColumn columnTipus_formigó;
			private DataColumn columnEx;
			private DataColumn columnVxy;
			private DataColumn columnGxy;
			private DataColumn columnalfa;
			private DataColumn columnDensitat;
			private DataColumn columnPes_específic;
			private DataColumn columnfck;
			private DataColumn columnfcm;
			private DataColumn columnfcd;
			private DataColumn _columns;
			private DataColumn columnFactor_seguretat;
			private ACIRowChangeEventHandler ACIRowChangingEvent;
			private ACIRowChangeEventHandler ACIRowChangedEvent;
			private ACIRowChangeEventHandler ACIRowDeletingEvent;
			private ACIRowChangeEventHandler ACIRowDeletedEvent;

			[DebuggerNonUserCode]
			public ACIDataTable()
			{
				TableName = "ACI";
				BeginInit();
				InitClass();
				EndInit();
			}

			[DebuggerNonUserCode]
			internal ACIDataTable(DataTable table)
			{
				TableName = table.TableName;
				if (table.CaseSensitive != table.DataSet.CaseSensitive)
				{
					CaseSensitive = table.CaseSensitive;
				}
				if (table.Locale.ToString() != table.DataSet.Locale.ToString())
				{
					Locale = table.Locale;
				}
				if (table.Namespace != table.DataSet.Namespace)
				{
					Namespace = table.Namespace;
				}
				Prefix = table.Prefix;
				MinimumCapacity = table.MinimumCapacity;
			}

			[DebuggerNonUserCode]
			protected ACIDataTable(SerializationInfo info, StreamingContext context) : base(info, context)
			{
				InitVars();
			}

			[DebuggerNonUserCode]
			public DataColumn Tipus_formigóColumn
			{
				get { return columnTipus_formigó; }
			}

			[DebuggerNonUserCode]
			public DataColumn ExColumn
			{
				get { return columnEx; }
			}

			[DebuggerNonUserCode]
			public DataColumn VxyColumn
			{
				get { return columnVxy; }
			}

			[DebuggerNonUserCode]
			public DataColumn GxyColumn
			{
				get { return columnGxy; }
			}

			[DebuggerNonUserCode]
			public DataColumn alfaColumn
			{
				get { return columnalfa; }
			}

			[DebuggerNonUserCode]
			public DataColumn DensitatColumn
			{
				get { return columnDensitat; }
			}

			[DebuggerNonUserCode]
			public DataColumn Pes_específicColumn
			{
				get { return columnPes_específic; }
			}

			[DebuggerNonUserCode]
			public DataColumn fckColumn
			{
				get { return columnfck; }
			}

			[DebuggerNonUserCode]
			public DataColumn fcmColumn
			{
				get { return columnfcm; }
			}

			[DebuggerNonUserCode]
			public DataColumn fcdColumn
			{
				get { return columnfcd; }
			}

			[DebuggerNonUserCode]
			public DataColumn sColumn
			{
				get { return _columns; }
			}

			[DebuggerNonUserCode]
			public DataColumn Factor_seguretatColumn
			{
				get { return columnFactor_seguretat; }
			}

			[DebuggerNonUserCode]
			[Browsable(false)]
			public int Count
			{
				get { return Rows.Count; }
			}

			[DebuggerNonUserCode]
			public ACIRow this[int index]
			{
				get { return (ACIRow)Rows[index]; }
			}

			public event ACIRowChangeEventHandler ACIRowChanging
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				add { ACIRowChangingEvent += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				remove { ACIRowChangingEvent -= value; }
			}

			public event ACIRowChangeEventHandler ACIRowChanged
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				add { ACIRowChangedEvent += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				remove { ACIRowChangedEvent -= value; }
			}

			public event ACIRowChangeEventHandler ACIRowDeleting
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				add { ACIRowDeletingEvent += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				remove { ACIRowDeletingEvent -= value; }
			}

			public event ACIRowChangeEventHandler ACIRowDeleted
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				add { ACIRowDeletedEvent += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				[DebuggerNonUserCode]
				remove { ACIRowDeletedEvent -= value; }
			}

			[DebuggerNonUserCode]
			public void AddACIRow(ACIRow row)
			{
				Rows.Add(row);
			}

			[DebuggerNonUserCode]
			public ACIRow AddACIRow(string Tipus_formigó, string Ex, string Vxy, string Gxy, string alfa, string Densitat, string Pes_específic, string fck, string fcm, string fcd, string s, string Factor_seguretat)
			{
				ACIRow rowACIRow = (ACIRow)NewRow();
				rowACIRow.ItemArray = new object[]
				{
					Tipus_formigó,
					Ex,
					Vxy,
					Gxy,
					alfa,
					Densitat,
					Pes_específic,
					fck,
					fcm,
					fcd,
					s,
					Factor_seguretat
				};
				Rows.Add(rowACIRow);
				return rowACIRow;
			}

			[DebuggerNonUserCode]
			public ACIRow FindByTipus_formigó(string Tipus_formigó)
			{
				return (ACIRow)Rows.Find(new object[] { Tipus_formigó });
			}

			[DebuggerNonUserCode]
			public virtual IEnumerator GetEnumerator()
			{
				return Rows.GetEnumerator();
			}

			[DebuggerNonUserCode]
			public override DataTable Clone()
			{
				ACIDataTable cln = (ACIDataTable)base.Clone();
				cln.InitVars();
				return cln;
			}

			[DebuggerNonUserCode]
			protected override DataTable CreateInstance()
			{
				return new ACIDataTable();
			}

			[DebuggerNonUserCode]
			internal void InitVars()
			{
				columnTipus_formigó = Columns["Tipus formigó"];
				columnEx = Columns["Ex"];
				columnVxy = Columns["Vxy"];
				columnGxy = Columns["Gxy"];
				columnalfa = Columns["alfa"];
				columnDensitat = Columns["Densitat"];
				columnPes_específic = Columns["Pes específic"];
				columnfck = Columns["fck"];
				columnfcm = Columns["fcm"];
				columnfcd = Columns["fcd"];
				_columns = Columns["s"];
				columnFactor_seguretat = Columns["Factor seguretat"];
			}
		}
	}
}
