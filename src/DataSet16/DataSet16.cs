/*
 * Defines a typed DataSet with a single table whose rows expose a nullable string column "rest"
 * and an auto-incrementing integer key "ID". The outer set builds its schema in one of three ways:
 * InitClass when created fresh, an embedded XML schema during binary deserialization, or an XML
 * document in ReadXmlSerializable. Every path must end with InitVars, so that the cached typed
 * table and its cached columns point at the objects actually held in Tables. The nested table
 * creates Tabella1Row instances through the row builder and re-raises the four standard row events
 * as typed events. The rows read and write their values through the columns the table has cached.
 */
namespace WindowsApplication16
{
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Data;
    using System.Diagnostics;
    using System.Globalization;
    using System.IO;
    using System.Runtime.CompilerServices;
    using System.Runtime.Serialization;
    using System.Xml;
    using System.Xml.Schema;

    /// <summary>
    /// Typed data set for one table, "Tabella1", holding a text column "rest" and an auto-numbered key
    /// "ID".
    /// </summary>
    [DesignerCategory("code"), DebuggerStepThrough, Serializable, ToolboxItem(true)]
    public class DataSet16 : DataSet
    {
        /// <summary>
        /// Cached typed reference to the table in Tables. It stays correct only while InitVars is
        /// rerun after the collection changes, and it is null when no table named "Tabella1" is
        /// present.
        /// </summary>
        private Tabella1DataTable tableTabella1;

        /// <summary>
        /// Builds the fixed schema before subscribing SchemaChanged. The Tables.Add inside
        /// InitClass is therefore never seen by the handler.
        /// </summary>
        public DataSet16()
        {
            this.InitClass();
            CollectionChangeEventHandler handler = new CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += handler;
            this.Relations.CollectionChanged += handler;
        }

        /// <summary>
        /// Deserialization constructor. When the payload carries an "XmlSchema" string, the schema
        /// is rebuilt from it: the named table is wrapped as a typed table, the set-level
        /// properties are copied, and Merge with MissingSchemaAction.Add brings in the rest of the
        /// schema. Otherwise the default schema from InitClass is used. GetSerializationData then
        /// reads the serialized data into whichever schema was built.
        /// </summary>
        protected DataSet16(SerializationInfo info, StreamingContext context)
        {
            string xmlSchema = StringType.FromObject(info.GetValue("XmlSchema", typeof(string)));
            if (xmlSchema != null)
            {
                DataSet set = new DataSet();
                set.ReadXmlSchema(new XmlTextReader(new StringReader(xmlSchema)));
                if (set.Tables["Tabella1"] != null)
                {
                    // The typed table built this way gets only table-level settings and no
                    // columns. Its columns arrive through the Merge below.
                    this.Tables.Add(new Tabella1DataTable(set.Tables["Tabella1"]));
                }
                this.DataSetName = set.DataSetName;
                this.Prefix = set.Prefix;
                this.Namespace = set.Namespace;
                this.Locale = set.Locale;
                this.CaseSensitive = set.CaseSensitive;
                this.EnforceConstraints = set.EnforceConstraints;
                this.Merge(set, false, MissingSchemaAction.Add);
                // Must follow Merge so the cached column references pick up the columns Merge
                // added. Before this call they would still be null.
                this.InitVars();
            }
            else
            {
                this.InitClass();
            }
            this.GetSerializationData(info, context);
            // Subscribed only after the schema is complete, as in the public constructor.
            CollectionChangeEventHandler handler = new CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += handler;
            this.Relations.CollectionChanged += handler;
        }

        public override DataSet Clone()
        {
            // The base clone creates a new DataSet16 whose typed field does not point at the
            // copied table until InitVars runs.
            DataSet16 set = (DataSet16) base.Clone();
            set.InitVars();
            return set;
        }

        /// <summary>
        /// Default schema used by the parameterless constructor and by deserialization without an
        /// embedded schema. It sets the typed field directly, so no InitVars call is needed here.
        /// </summary>
        private void InitClass()
        {
            this.DataSetName = "DataSet16";
            this.Prefix = "";
            this.Namespace = "http://www.tempuri.org/DataSet16.xsd";
            // Fixed culture for the set. Together with CaseSensitive false, it governs string
            // comparison and sorting within the set's tables.
            this.Locale = new CultureInfo("it-IT");
            this.CaseSensitive = false;
            this.EnforceConstraints = true;
            this.tableTabella1 = new Tabella1DataTable();
            this.Tables.Add(this.tableTabella1);
        }

        internal void InitVars()
        {
            // The cast throws if a plain DataTable named "Tabella1" was added in place of the typed
            // one.
            this.tableTabella1 = (Tabella1DataTable) this.Tables["Tabella1"];
            if (this.tableTabella1 != null)
            {
                this.tableTabella1.InitVars();
            }
        }

        /// <summary>
        /// Writes the current schema into memory and parses it back as an XmlSchema. The stream is
        /// rewound to position 0 before reading; otherwise the reader would start at the end and
        /// find nothing.
        /// </summary>
        protected override XmlSchema GetSchemaSerializable()
        {
            MemoryStream w = new MemoryStream();
            this.WriteXmlSchema(new XmlTextWriter(w, null));
            w.Position = 0L;
            return XmlSchema.Read(new XmlTextReader(w), null);
        }

        protected override void ReadXmlSerializable(XmlReader reader)
        {
            // Clears the existing tables first, so the table created by InitClass is dropped and
            // the one built from the XML takes its place.
            this.Reset();
            DataSet set = new DataSet();
            // The XML is read into a plain DataSet, and the typed table is then built from that
            // set's table by name.
            set.ReadXml(reader);
            // If the incoming XML has no table named "Tabella1", nothing is added and InitVars leaves
            // the typed field null.
            if (set.Tables["Tabella1"] != null)
            {
                this.Tables.Add(new Tabella1DataTable(set.Tables["Tabella1"]));
            }
            this.DataSetName = set.DataSetName;
            this.Prefix = set.Prefix;
            this.Namespace = set.Namespace;
            this.Locale = set.Locale;
            this.CaseSensitive = set.CaseSensitive;
            this.EnforceConstraints = set.EnforceConstraints;
            this.Merge(set, false, MissingSchemaAction.Add);
            this.InitVars();
        }

        /// <summary>
        /// Returning false keeps designer serialization from writing out the typed table property.
        /// </summary>
        private bool ShouldSerializeTabella1()
        {
            return false;
        }

        /// <summary>
        /// Returns the cached field rather than doing a lookup, so it reflects Tables only as of
        /// the last InitVars call.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Browsable(false)]
        public Tabella1DataTable Tabella1
        {
            get
            {
                return this.tableTabella1;
            }
        }

        /// <summary>
        /// Together with ShouldSerializeTables, stops designer serialization of the Relations and
        /// Tables collections.
        /// </summary>
        protected override bool ShouldSerializeRelations()
        {
            return false;
        }

        protected override bool ShouldSerializeTables()
        {
            return false;
        }

        /// <summary>
        /// Only removals matter here: a removed "Tabella1" must not stay cached, and InitVars sets the
        /// field to null when it is gone.
        /// </summary>
        private void SchemaChanged(object sender, CollectionChangeEventArgs e)
        {
            if (e.Action == CollectionChangeAction.Remove)
            {
                this.InitVars();
            }
        }

        /// <summary>
        /// Signature shared by the four typed row events. The arguments carry the row already cast
        /// to Tabella1Row.
        /// </summary>
        public delegate void Tabella1RowChangeEventHandler(object sender, Tabella1RowChangeEvent e);

        [DebuggerStepThrough]
        public class Tabella1DataTable : DataTable, IEnumerable
        {
            /// <summary>
            /// Backing delegates for the four events. Each add and remove accessor is marked
            /// Synchronized, so it runs under a lock on the table instance.
            /// </summary>
            private Tabella1RowChangeEventHandler Tabella1RowDeletingEvent;
            private Tabella1RowChangeEventHandler Tabella1RowChangingEvent;
            private Tabella1RowChangeEventHandler Tabella1RowChangedEvent;
            private Tabella1RowChangeEventHandler Tabella1RowDeletedEvent;
            private DataColumn columnrest;
            private DataColumn columnID;

            public virtual event Tabella1RowChangeEventHandler Tabella1RowChanged
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.Tabella1RowChangedEvent = (Tabella1RowChangeEventHandler) Delegate.Combine(this.Tabella1RowChangedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.Tabella1RowChangedEvent = (Tabella1RowChangeEventHandler) Delegate.Remove(this.Tabella1RowChangedEvent, value);
                }
            }

            public virtual event Tabella1RowChangeEventHandler Tabella1RowChanging
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.Tabella1RowChangingEvent = (Tabella1RowChangeEventHandler) Delegate.Combine(this.Tabella1RowChangingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.Tabella1RowChangingEvent = (Tabella1RowChangeEventHandler) Delegate.Remove(this.Tabella1RowChangingEvent, value);
                }
            }

            public virtual event Tabella1RowChangeEventHandler Tabella1RowDeleted
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.Tabella1RowDeletedEvent = (Tabella1RowChangeEventHandler) Delegate.Combine(this.Tabella1RowDeletedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.Tabella1RowDeletedEvent = (Tabella1RowChangeEventHandler) Delegate.Remove(this.Tabella1RowDeletedEvent, value);
                }
            }

            public virtual event Tabella1RowChangeEventHandler Tabella1RowDeleting
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.Tabella1RowDeletingEvent = (Tabella1RowChangeEventHandler) Delegate.Combine(this.Tabella1RowDeletingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.Tabella1RowDeletingEvent = (Tabella1RowChangeEventHandler) Delegate.Remove(this.Tabella1RowDeletingEvent, value);
                }
            }

            /// <summary>
            /// Builds a complete table with its columns and key via InitClass. It is used by the
            /// outer InitClass and by CreateInstance.
            /// </summary>
            internal Tabella1DataTable() : base("Tabella1")
            {
                this.InitClass();
            }

            /// <summary>
            /// Copies only table-level settings from a schema-only table and adds no columns. The
            /// source table must belong to a DataSet, because its DataSet properties are read.
            /// CaseSensitive, Locale and Namespace are copied only when they differ from the source
            /// set's values, so matching values stay inherited from the set the table joins.
            /// </summary>
            internal Tabella1DataTable(DataTable table) : base(table.TableName)
            {
                if (table.CaseSensitive != table.DataSet.CaseSensitive)
                {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if (StringType.StrCmp(table.Locale.ToString(), table.DataSet.Locale.ToString(), false) != 0)
                {
                    this.Locale = table.Locale;
                }
                if (StringType.StrCmp(table.Namespace, table.DataSet.Namespace, false) != 0)
                {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
                this.DisplayExpression = table.DisplayExpression;
            }

            public void AddTabella1Row(Tabella1Row row)
            {
                this.Rows.Add(row);
            }

            /// <summary>
            /// NewRow has already assigned the next auto-increment ID, and the null in the item
            /// array leaves that value in place. For example, on an empty table with the default
            /// seed 0 and step 1, the first call yields ID 0 and the second yields ID 1.
            /// </summary>
            public Tabella1Row AddTabella1Row(string rest)
            {
                Tabella1Row row = (Tabella1Row) this.NewRow();
                row.ItemArray = new object[] { rest, null };
                this.Rows.Add(row);
                return row;
            }

            /// <summary>
            /// InitVars re-reads the columns by name, so the cached references match the columns
            /// the clone ends up holding.
            /// </summary>
            public override DataTable Clone()
            {
                Tabella1DataTable table = (Tabella1DataTable) base.Clone();
                table.InitVars();
                return table;
            }

            /// <summary>
            /// Lets base operations such as Clone create a typed table rather than a plain
            /// DataTable.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new Tabella1DataTable();
            }

            /// <summary>
            /// Searches through the primary key, which InitClass sets on ID via Constraint1.
            /// Returns null when no row has that ID.
            /// </summary>
            public Tabella1Row FindByID(int ID)
            {
                return (Tabella1Row) this.Rows.Find(new object[] { ID });
            }

            /// <summary>
            /// Yields the rows as objects; callers cast each one to Tabella1Row.
            /// </summary>
            public IEnumerator GetEnumerator()
            {
                return this.Rows.GetEnumerator();
            }

            protected override Type GetRowType()
            {
                return typeof(Tabella1Row);
            }

            /// <summary>
            /// Columns are looked up by name, so an absent column leaves its field null and the
            /// typed row accessors then fail.
            /// </summary>
            internal void InitVars()
            {
                this.columnrest = this.Columns["rest"];
                this.columnID = this.Columns["ID"];
            }

            /// <summary>
            /// Column order sets "rest" at index 0 and "ID" at index 1, which the item array in
            /// AddTabella1Row relies on.
            /// </summary>
            private void InitClass()
            {
                this.columnrest = new DataColumn("rest", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnrest);
                this.columnID = new DataColumn("ID", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnID);
                // The true argument makes this unique constraint the primary key that FindByID
                // searches.
                this.Constraints.Add(new UniqueConstraint("Constraint1", new DataColumn[] { this.columnID }, true));
                // Uses the default seed 0 and step 1, since neither is set here.
                this.columnID.AutoIncrement = true;
                this.columnID.AllowDBNull = false;
                this.columnID.Unique = true;
            }

            public Tabella1Row NewTabella1Row()
            {
                return (Tabella1Row) this.NewRow();
            }

            /// <summary>
            /// Makes NewRow and every other row-creation path return Tabella1Row. The casts
            /// throughout this class depend on that.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new Tabella1Row(builder);
            }

            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                // The base call raises the untyped RowChanged event first, so its subscribers see
                // the change before the typed subscribers do.
                base.OnRowChanged(e);
                if (this.Tabella1RowChangedEvent != null)
                {
                    // The cast holds because NewRowFromBuilder makes every row of this table a
                    // Tabella1Row.
                    this.Tabella1RowChangedEvent(this, new Tabella1RowChangeEvent((Tabella1Row) e.Row, e.Action));
                }
            }

            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (this.Tabella1RowChangingEvent != null)
                {
                    this.Tabella1RowChangingEvent(this, new Tabella1RowChangeEvent((Tabella1Row) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this.Tabella1RowDeletedEvent != null)
                {
                    this.Tabella1RowDeletedEvent(this, new Tabella1RowChangeEvent((Tabella1Row) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this.Tabella1RowDeletingEvent != null)
                {
                    this.Tabella1RowDeletingEvent(this, new Tabella1RowChangeEvent((Tabella1Row) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Removes the row from the collection outright instead of only marking it deleted.
            /// </summary>
            public void RemoveTabella1Row(Tabella1Row row)
            {
                this.Rows.Remove(row);
            }

            [Browsable(false)]
            public int Count
            {
                get
                {
                    return this.Rows.Count;
                }
            }

            public Tabella1Row this[int index]
            {
                get
                {
                    // An index outside 0 to Count minus 1 throws from Rows.
                    return (Tabella1Row) this.Rows[index];
                }
            }

            /// <summary>
            /// Internal accessors used by Tabella1Row. They return whatever InitClass or InitVars
            /// last cached.
            /// </summary>
            internal DataColumn IDColumn
            {
                get
                {
                    return this.columnID;
                }
            }

            internal DataColumn restColumn
            {
                get
                {
                    return this.columnrest;
                }
            }
        }

        [DebuggerStepThrough]
        public class Tabella1Row : DataRow
        {
            private Tabella1DataTable tableTabella1;

            /// <summary>
            /// Caches the owning typed table so each accessor can reach its columns. The cast
            /// relies on rows being created only by Tabella1DataTable.
            /// </summary>
            internal Tabella1Row(DataRowBuilder rb) : base(rb)
            {
                this.tableTabella1 = (Tabella1DataTable) this.Table;
            }

            /// <summary>
            /// Call this before reading rest, whose getter throws on DBNull.
            /// </summary>
            public bool IsrestNull()
            {
                return this.IsNull(this.tableTabella1.restColumn);
            }

            public void SetrestNull()
            {
                // Stores DBNull, which makes IsrestNull true and the rest getter throw.
                this[this.tableTabella1.restColumn] = Convert.DBNull;
            }

            public int ID
            {
                get
                {
                    // ID is declared non-null, so this converts the stored boxed int.
                    return IntegerType.FromObject(this[this.tableTabella1.IDColumn]);
                }
                set
                {
                    this[this.tableTabella1.IDColumn] = value;
                }
            }

            public string rest
            {
                get
                {
                    try
                    {
                        // A DBNull value fails the string conversion with InvalidCastException.
                        // The catch below rewraps it as StrongTypingException, keeping the
                        // original as the inner exception.
                        return StringType.FromObject(this[this.tableTabella1.restColumn]);
                    }
                    catch (InvalidCastException exception)
                    {
                        // Records the exception as the Visual Basic runtime's current project
                        // error before the wrapped exception is thrown.
                        ProjectData.SetProjectError(exception);
                        throw new StrongTypingException("Impossibile ottenere un valore perché è DBNull.", exception);
                    }
                }
                set
                {
                    this[this.tableTabella1.restColumn] = value;
                }
            }
        }

        [DebuggerStepThrough]
        public class Tabella1RowChangeEvent : EventArgs
        {
            private DataSet16.Tabella1Row eventRow;
            private DataRowAction eventAction;

            /// <summary>
            /// Pairs the affected row with the DataRowAction taken from the underlying event.
            /// Neither value can be changed afterwards.
            /// </summary>
            public Tabella1RowChangeEvent(DataSet16.Tabella1Row row, DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            public DataRowAction Action
            {
                get
                {
                    return this.eventAction;
                }
            }

            public DataSet16.Tabella1Row Row
            {
                get
                {
                    return this.eventRow;
                }
            }
        }
    }
}
