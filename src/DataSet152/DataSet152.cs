/*
 * A typed DataSet that holds one table, whose single string column must be non-null and unique,
 * with a typed row class, event-args class and delegate that expose DataTable's row events in
 * typed form. The set builds its table fresh in InitClass, or, when rebuilt from serialized data
 * or XML, copies settings from a scratch DataSet, merges its schema and data in, and then calls
 * InitVars to rebind the cached table field. The table caches its column the same way, and rows
 * reach that column through DestinatarioColumn. Removals from the Tables or Relations collections
 * run InitVars again, so the cached fields are re-read after the schema shrinks.
 */
namespace WindowsApplication16
{
    using Microsoft.VisualBasic;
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
    using System.Windows.Forms;
    using System.Xml;
    using System.Xml.Schema;

    [Serializable, DebuggerStepThrough, ToolboxItem(true), DesignerCategory("code")]
    public class DataSet152 : DataSet
    {
        /// <summary>
        /// Cached typed table, set by InitClass or InitVars and returned by the Destinatario
        /// property; it becomes null once no table named "Destinatario" is left in Tables.
        /// </summary>
        private DestinatarioDataTable tableDestinatario;

        public DataSet152()
        {
            this.InitClass();
            // One delegate serves both collections, and it is attached only after InitClass has
            // added the table.
            CollectionChangeEventHandler eventHandler = new CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += eventHandler;
            base.Relations.CollectionChanged += eventHandler;
        }

        /// <summary>
        /// Deserialization constructor: the schema string stored under "XmlSchema" picks the path,
        /// either rebuilding the typed table from that schema or building the default schema when
        /// the string is null.
        /// </summary>
        protected DataSet152(SerializationInfo info, StreamingContext context)
        {
            CollectionChangeEventHandler eventHandler;
            string xmlSchema = Conversions.ToString(info.GetValue("XmlSchema", typeof(string)));
            if (xmlSchema != null)
            {
                DataSet dataSet = new DataSet();
                dataSet.ReadXmlSchema(new XmlTextReader(new StringReader(xmlSchema)));
                if (dataSet.Tables["Destinatario"] != null)
                {
                    // The copy constructor takes only table-level settings and creates no columns;
                    // the columns and constraints arrive through the Merge below.
                    base.Tables.Add(new DestinatarioDataTable(dataSet.Tables["Destinatario"]));
                }
                this.DataSetName = dataSet.DataSetName;
                this.Prefix = dataSet.Prefix;
                this.Namespace = dataSet.Namespace;
                this.Locale = dataSet.Locale;
                this.CaseSensitive = dataSet.CaseSensitive;
                this.EnforceConstraints = dataSet.EnforceConstraints;
                // MissingSchemaAction.Add lets Merge add the scratch set's columns and constraints
                // to the typed table, and preserveChanges false lets incoming values replace
                // current ones.
                this.Merge(dataSet, false, MissingSchemaAction.Add);
                // Rebinds tableDestinatario and the table's column field, which the path through
                // the copy constructor leaves unset.
                this.InitVars();
            }
            else
            {
                this.InitClass();
            }
            // Restores the serialized data into the tables set up above, so the schema has to be
            // in place before this call.
            this.GetSerializationData(info, context);
            eventHandler = new CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += eventHandler;
            base.Relations.CollectionChanged += eventHandler;
        }

        public override DataSet Clone()
        {
            // The copy made by the base class gets its own table instances, so InitVars must point
            // the cached fields at them rather than at this set's tables.
            DataSet152 set = (DataSet152) base.Clone();
            set.InitVars();
            return set;
        }

        /// <summary>
        /// Returning false keeps the designer from writing this property out on its own.
        /// </summary>
        private bool ShouldSerializeDestinatario()
        {
            return false;
        }

        /// <summary>
        /// Writes the schema into memory and parses it back as an XmlSchema object.
        /// </summary>
        protected override XmlSchema GetSchemaSerializable()
        {
            XmlSchema schema;
            MemoryStream w = new MemoryStream();
            this.WriteXmlSchema(new XmlTextWriter(w, null));
            // Rewinds the stream, which the writer left at its end, so the reader starts from the
            // first byte.
            w.Position = 0L;
            using (XmlTextReader reader = new XmlTextReader(w))
            {
                schema = XmlSchema.Read(reader, null);
            }
            return schema;
        }

        /// <summary>
        /// Default schema for a new set. Because CaseSensitive is false and the table inherits it,
        /// the unique constraint compares case-insensitively: after adding "abc", adding "ABC"
        /// raises a ConstraintException.
        /// </summary>
        private void InitClass()
        {
            this.DataSetName = "DataSet152";
            this.Prefix = "";
            this.Namespace = "http://www.tempuri.org/DataSet152.xsd";
            this.Locale = new CultureInfo("it-IT");
            this.CaseSensitive = false;
            this.EnforceConstraints = true;
            this.tableDestinatario = new DestinatarioDataTable();
            base.Tables.Add(this.tableDestinatario);
        }

        internal void InitVars()
        {
            // The table is looked up by name on every call, so this also works after Tables has
            // been replaced or shrunk.
            this.tableDestinatario = (DestinatarioDataTable) base.Tables["Destinatario"];
            if (this.tableDestinatario != null)
            {
                this.tableDestinatario.InitVars();
            }
        }

        protected override void ReadXmlSerializable(XmlReader reader)
        {
            // Reset empties Tables and Relations, so the typed table built by InitClass is dropped
            // and replaced by one rebuilt from the XML below.
            this.Reset();
            DataSet dataSet = new DataSet();
            // Unlike the deserialization constructor, this reads schema and data together from the
            // reader into the scratch set.
            dataSet.ReadXml(reader);
            if (dataSet.Tables["Destinatario"] != null)
            {
                base.Tables.Add(new DestinatarioDataTable(dataSet.Tables["Destinatario"]));
            }
            this.DataSetName = dataSet.DataSetName;
            this.Prefix = dataSet.Prefix;
            this.Namespace = dataSet.Namespace;
            this.Locale = dataSet.Locale;
            this.CaseSensitive = dataSet.CaseSensitive;
            this.EnforceConstraints = dataSet.EnforceConstraints;
            this.Merge(dataSet, false, MissingSchemaAction.Add);
            this.InitVars();
        }

        private void SchemaChanged(object sender, CollectionChangeEventArgs e)
        {
            // Additions need no work, since the tables they bring in are rebound by the paths that
            // add them; after a removal, InitVars clears or refreshes the cached field.
            if (e.Action == CollectionChangeAction.Remove)
            {
                this.InitVars();
            }
        }

        /// <summary>
        /// Relations and tables are left out of separate serialization, because the schema carries
        /// them.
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
        /// Returns the cached field, not a fresh lookup, so it reflects the last InitClass or
        /// InitVars call.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public DestinatarioDataTable Destinatario
        {
            get
            {
                return this.tableDestinatario;
            }
        }

        [DebuggerStepThrough]
        public class DestinatarioDataTable : DataTable, IEnumerable
        {
            /// <summary>
            /// Cached key column, set by InitClass or InitVars and read by each row's Destinatario
            /// property.
            /// </summary>
            private System.Data.DataColumn columnDestinatario;
            /// <summary>
            /// Backing delegates for the four typed events; their add and remove accessors are
            /// Synchronized, so handlers that subscribe at the same time on one table are not lost.
            /// </summary>
            private DestinatarioRowChangeEventHandler DestinatarioRowChangedEvent;
            private DestinatarioRowChangeEventHandler DestinatarioRowChangingEvent;
            private DestinatarioRowChangeEventHandler DestinatarioRowDeletedEvent;
            private DestinatarioRowChangeEventHandler DestinatarioRowDeletingEvent;

            public virtual event DestinatarioRowChangeEventHandler DestinatarioRowChanged
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.DestinatarioRowChangedEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Combine(this.DestinatarioRowChangedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.DestinatarioRowChangedEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Remove(this.DestinatarioRowChangedEvent, value);
                }
            }

            public virtual event DestinatarioRowChangeEventHandler DestinatarioRowChanging
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.DestinatarioRowChangingEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Combine(this.DestinatarioRowChangingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.DestinatarioRowChangingEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Remove(this.DestinatarioRowChangingEvent, value);
                }
            }

            public virtual event DestinatarioRowChangeEventHandler DestinatarioRowDeleted
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.DestinatarioRowDeletedEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Combine(this.DestinatarioRowDeletedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.DestinatarioRowDeletedEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Remove(this.DestinatarioRowDeletedEvent, value);
                }
            }

            public virtual event DestinatarioRowChangeEventHandler DestinatarioRowDeleting
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this.DestinatarioRowDeletingEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Combine(this.DestinatarioRowDeletingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this.DestinatarioRowDeletingEvent = (DestinatarioRowChangeEventHandler) System.Delegate.Remove(this.DestinatarioRowDeletingEvent, value);
                }
            }

            internal DestinatarioDataTable() : base("Destinatario")
            {
                this.InitClass();
            }

            /// <summary>
            /// Builds an empty typed table from an untyped one. CaseSensitive, Locale and Namespace
            /// are copied only when they differ from the owning set's, so otherwise the table keeps
            /// inheriting them; the source table must belong to a DataSet because its set-level
            /// values are read.
            /// </summary>
            internal DestinatarioDataTable(DataTable table) : base(table.TableName)
            {
                if (table.CaseSensitive != table.DataSet.CaseSensitive)
                {
                    this.CaseSensitive = table.CaseSensitive;
                }
                // Locales are compared by culture name, with a binary string comparison.
                if (Operators.CompareString(table.Locale.ToString(), table.DataSet.Locale.ToString(), false) != 0)
                {
                    this.Locale = table.Locale;
                }
                if (Operators.CompareString(table.Namespace, table.DataSet.Namespace, false) != 0)
                {
                    this.Namespace = table.Namespace;
                }
                // Prefix, MinimumCapacity and DisplayExpression are copied without comparison.
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
                this.DisplayExpression = table.DisplayExpression;
            }

            /// <summary>
            /// Rows.Count also counts rows marked deleted that have not yet been accepted.
            /// </summary>
            [Browsable(false)]
            public int Count
            {
                get
                {
                    return base.Rows.Count;
                }
            }

            internal System.Data.DataColumn DestinatarioColumn
            {
                get
                {
                    return this.columnDestinatario;
                }
            }

            /// <summary>
            /// The cast holds because NewRowFromBuilder makes every row a DestinatarioRow; an index
            /// out of range throws from Rows.
            /// </summary>
            public DestinatarioRow this[int index]
            {
                get
                {
                    return (DestinatarioRow) base.Rows[index];
                }
            }

            public void AddDestinatarioRow(DestinatarioRow row)
            {
                base.Rows.Add(row);
            }

            /// <summary>
            /// The item array has one element because the table has one column; a null value breaks
            /// AllowDBNull and a duplicate breaks the unique constraint, and either way Rows.Add
            /// throws.
            /// </summary>
            public DestinatarioRow AddDestinatarioRow(string Destinatario)
            {
                DestinatarioRow row = (DestinatarioRow) base.NewRow();
                row.ItemArray = new object[] { Destinatario };
                base.Rows.Add(row);
                return row;
            }

            /// <summary>
            /// Find searches the primary key set in InitClass, compares according to the table's
            /// CaseSensitive setting and returns null when nothing matches.
            /// </summary>
            public DestinatarioRow FindByDestinatario(string Destinatario)
            {
                return (DestinatarioRow) base.Rows.Find(new object[] { Destinatario });
            }

            public IEnumerator GetEnumerator()
            {
                return base.Rows.GetEnumerator();
            }

            public override DataTable Clone()
            {
                // Rebinds the column field to the column of the copy, which the base class makes
                // through CreateInstance.
                DestinatarioDataTable table = (DestinatarioDataTable) base.Clone();
                table.InitVars();
                return table;
            }

            /// <summary>
            /// The base Clone calls this, which is why its result can be cast to
            /// DestinatarioDataTable.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new DestinatarioDataTable();
            }

            internal void InitVars()
            {
                // Looks the column up by name and yields null if no column with that name exists.
                this.columnDestinatario = base.Columns["Destinatario"];
            }

            private void InitClass()
            {
                this.columnDestinatario = new System.Data.DataColumn("Destinatario", typeof(string), null, MappingType.Element);
                base.Columns.Add(this.columnDestinatario);
                // The last argument makes this constraint the primary key, which
                // FindByDestinatario depends on.
                base.Constraints.Add(new UniqueConstraint("Constraint1", new System.Data.DataColumn[] { this.columnDestinatario }, true));
                this.columnDestinatario.AllowDBNull = false;
                this.columnDestinatario.Unique = true;
            }

            public DestinatarioRow NewDestinatarioRow()
            {
                return (DestinatarioRow) base.NewRow();
            }

            /// <summary>
            /// Every row made by NewRow comes through here, which makes the casts in
            /// NewDestinatarioRow, the indexer and the event handlers valid.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new DestinatarioRow(builder);
            }

            protected override Type GetRowType()
            {
                return typeof(DestinatarioRow);
            }

            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                // The base call comes first, so untyped RowChanged handlers run before the typed
                // ones, which receive the same row and action wrapped in typed event args.
                base.OnRowChanged(e);
                if (this.DestinatarioRowChangedEvent != null)
                {
                    this.DestinatarioRowChangedEvent(this, new DestinatarioRowChangeEvent((DestinatarioRow) e.Row, e.Action));
                }
            }

            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                // Handlers that throw here run before the change is committed.
                base.OnRowChanging(e);
                if (this.DestinatarioRowChangingEvent != null)
                {
                    this.DestinatarioRowChangingEvent(this, new DestinatarioRowChangeEvent((DestinatarioRow) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this.DestinatarioRowDeletedEvent != null)
                {
                    this.DestinatarioRowDeletedEvent(this, new DestinatarioRowChangeEvent((DestinatarioRow) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this.DestinatarioRowDeletingEvent != null)
                {
                    this.DestinatarioRowDeletingEvent(this, new DestinatarioRowChangeEvent((DestinatarioRow) e.Row, e.Action));
                }
            }

            public void RemoveDestinatarioRow(DestinatarioRow row)
            {
                base.Rows.Remove(row);
            }
        }

        [DebuggerStepThrough]
        public class DestinatarioRow : DataRow
        {
            /// <summary>
            /// The owning table is cached at construction so the property below can reach the key
            /// column without a lookup by name.
            /// </summary>
            private DestinatarioDataTable tableDestinatario;

            internal DestinatarioRow(DataRowBuilder rb) : base(rb)
            {
                this.tableDestinatario = (DestinatarioDataTable) base.Table;
            }

            public string Destinatario
            {
                get
                {
                    // Conversions.ToString turns the stored object back into a string.
                    return Conversions.ToString(this[this.tableDestinatario.DestinatarioColumn]);
                }
                set
                {
                    // The assignment goes through the table's constraints, so a duplicate or null
                    // value throws here.
                    this[this.tableDestinatario.DestinatarioColumn] = value;
                }
            }
        }

        [DebuggerStepThrough]
        public class DestinatarioRowChangeEvent : EventArgs
        {
            /// <summary>
            /// Row and action are fixed at construction; the class exposes them read-only.
            /// </summary>
            private DataSet152.DestinatarioRow eventRow;
            private DataRowAction eventAction;

            public DestinatarioRowChangeEvent(DataSet152.DestinatarioRow row, DataRowAction action)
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

            public DataSet152.DestinatarioRow Row
            {
                get
                {
                    return this.eventRow;
                }
            }
        }

        public delegate void DestinatarioRowChangeEventHandler(object sender, DataSet152.DestinatarioRowChangeEvent e);
    }
}
