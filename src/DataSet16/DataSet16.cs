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
        private _TableDataTable table_Table;

        public DataSet16()
        {
            this.InitClass();
            CollectionChangeEventHandler handler = new CollectionChangeEventHandler(this.SchemaChanged);
            this.Tables.CollectionChanged += handler;
            this.Relations.CollectionChanged += handler;
        }

        protected DataSet16(SerializationInfo info, StreamingContext context)
        {
            // The schema string stored at serialization time drives reconstruction; when it is
            // absent, the fixed schema from InitClass is built instead.
            string xmlSchema = StringType.FromObject(info.GetValue("XmlSchema", typeof(string)));
            if (xmlSchema != null)
            {
                DataSet set = new DataSet();
                set.ReadXmlSchema(new XmlTextReader(new StringReader(xmlSchema)));
                if (set.Tables["Tabella1"] != null)
                {
                    this.Tables.Add(new _TableDataTable(set.Tables["Tabella1"]));
                }
                this.DataSetName = set.DataSetName;
                this.Prefix = set.Prefix;
                this.Namespace = set.Namespace;
                this.Locale = set.Locale;
                this.CaseSensitive = set.CaseSensitive;
                this.EnforceConstraints = set.EnforceConstraints;
                // Merge brings in anything in the stored schema beyond the typed table, adding
                // missing schema rather than failing on it.
                this.Merge(set, false, MissingSchemaAction.Add);
                // Merge may add or replace tables, so the typed field is looked up again by name
                // rather than trusted from before.
                this.InitVars();
            }
            else
            {
                this.InitClass();
            }
            // Row data is restored only after the schema is in place, so the rows land in the
            // typed table.
            this.GetSerializationData(info, context);
            // Handlers are hooked only after construction, so the table adds above do not trigger
            // SchemaChanged.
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

        private void InitClass()
        {
            this.DataSetName = "DataSet16";
            this.Prefix = "";
            this.Namespace = "http://www.tempuri.org/DataSet16.xsd";
            // The locale is fixed here and affects sorting, comparisons and parsing within the
            // data set.
            this.Locale = new CultureInfo("it-IT");
            this.CaseSensitive = false;
            this.EnforceConstraints = true;
            this.table_Table = new _TableDataTable();
            this.Tables.Add(this.table_Table);
        }

        internal void InitVars()
        {
            // The cast throws if a plain DataTable named "Tabella1" was added in place of the typed
            // one.
            this.table_Table = (_TableDataTable) this.Tables["Tabella1"];
            if (this.table_Table != null)
            {
                this.table_Table.InitVars();
            }
        }

        protected override XmlSchema GetSchemaSerializable()
        {
            // The schema is written to memory and read back because the base serializer needs an
            // XmlSchema object, not text.
            MemoryStream w = new MemoryStream();
            this.WriteXmlSchema(new XmlTextWriter(w, null));
            // Rewind so the reader starts at the beginning of what was just written.
            w.Position = 0L;
            return XmlSchema.Read(new XmlTextReader(w), null);
        }

        protected override void ReadXmlSerializable(XmlReader reader)
        {
            // Reset drops the current tables and relations, so the typed table is rebuilt from
            // what the reader supplies.
            this.Reset();
            DataSet set = new DataSet();
            set.ReadXml(reader);
            // If the incoming XML has no table named "Tabella1", nothing is added and InitVars leaves
            // the typed field null.
            if (set.Tables["Tabella1"] != null)
            {
                this.Tables.Add(new _TableDataTable(set.Tables["Tabella1"]));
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
        /// These overrides keep the designer from emitting code for the table and relations, which
        /// the constructor already creates.
        /// </summary>
        private bool ShouldSerializeTabella1()
        {
            return false;
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Browsable(false)]
        public _TableDataTable Tabella1
        {
            get
            {
                return this.table_Table;
            }
        }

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

        public delegate void _TableRowChangeEventHandler(object sender, _TableRowChangeEvent e);

        [DebuggerStepThrough]
        public class _TableDataTable : DataTable, IEnumerable
        {
            private _TableRowChangeEventHandler _TableRowDeletingEvent;
            private _TableRowChangeEventHandler _TableRowChangingEvent;
            private _TableRowChangeEventHandler _TableRowChangedEvent;
            private _TableRowChangeEventHandler _TableRowDeletedEvent;
            private DataColumn columnrest;
            private DataColumn columnID;

            public virtual event _TableRowChangeEventHandler _TableRowChanged
            {
                // Synchronized accessors lock the instance so concurrent subscribe and unsubscribe
                // calls do not lose a handler.
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this._TableRowChangedEvent = (_TableRowChangeEventHandler) Delegate.Combine(this._TableRowChangedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this._TableRowChangedEvent = (_TableRowChangeEventHandler) Delegate.Remove(this._TableRowChangedEvent, value);
                }
            }

            public virtual event _TableRowChangeEventHandler _TableRowChanging
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this._TableRowChangingEvent = (_TableRowChangeEventHandler) Delegate.Combine(this._TableRowChangingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this._TableRowChangingEvent = (_TableRowChangeEventHandler) Delegate.Remove(this._TableRowChangingEvent, value);
                }
            }

            public virtual event _TableRowChangeEventHandler _TableRowDeleted
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this._TableRowDeletedEvent = (_TableRowChangeEventHandler) Delegate.Combine(this._TableRowDeletedEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this._TableRowDeletedEvent = (_TableRowChangeEventHandler) Delegate.Remove(this._TableRowDeletedEvent, value);
                }
            }

            public virtual event _TableRowChangeEventHandler _TableRowDeleting
            {
                [MethodImpl(MethodImplOptions.Synchronized)]
                add
                {
                    this._TableRowDeletingEvent = (_TableRowChangeEventHandler) Delegate.Combine(this._TableRowDeletingEvent, value);
                }
                [MethodImpl(MethodImplOptions.Synchronized)]
                remove
                {
                    this._TableRowDeletingEvent = (_TableRowChangeEventHandler) Delegate.Remove(this._TableRowDeletingEvent, value);
                }
            }

            internal _TableDataTable() : base("Tabella1")
            {
                this.InitClass();
            }

            internal _TableDataTable(DataTable table) : base(table.TableName)
            {
                // Case sensitivity, locale and namespace are copied only where the source table
                // differs from its data set, so a table that matches its data set keeps inheriting
                // those settings from this data set.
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

            public void Add_TableRow(_TableRow row)
            {
                this.Rows.Add(row);
            }

            public _TableRow Add_TableRow(string rest)
            {
                _TableRow row;
                _TableRow row2 = (_TableRow) this.NewRow();
                // The ID slot is left null so the AutoIncrement column fills in the next number
                // when the row is added; only the text value comes from the caller.
                row2.ItemArray = new object[] { rest, null };
                this.Rows.Add(row2);
                row = row2;
                return row;
            }

            public override DataTable Clone()
            {
                // The cloned schema needs its column fields bound again, as they are not carried
                // over by the base clone.
                _TableDataTable local1 = (_TableDataTable) base.Clone();
                local1.InitVars();
                return local1;
            }

            /// <summary>
            /// Overriding this makes the base Clone and copy operations produce the typed table
            /// rather than a plain DataTable.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new _TableDataTable();
            }

            /// <summary>
            /// Returns null when no row has this ID; duplicates cannot exist because ID is the
            /// unique primary key.
            /// </summary>
            public _TableRow FindByID(int ID)
            {
                return (_TableRow) this.Rows.Find(new object[] { ID });
            }

            public IEnumerator GetEnumerator()
            {
                return this.Rows.GetEnumerator();
            }

            protected override Type GetRowType()
            {
                return typeof(_TableRow);
            }

            internal void InitVars()
            {
                // Columns are found by name, so a schema without "rest" or "ID" leaves the field
                // null and the typed row accessors then fail.
                this.columnrest = this.Columns["rest"];
                this.columnID = this.Columns["ID"];
            }

            private void InitClass()
            {
                this.columnrest = new DataColumn("rest", typeof(string), null, MappingType.Element);
                this.Columns.Add(this.columnrest);
                this.columnID = new DataColumn("ID", typeof(int), null, MappingType.Element);
                this.Columns.Add(this.columnID);
                // The third argument makes this the primary key, which is what lets FindByID use
                // Rows.Find.
                this.Constraints.Add(new UniqueConstraint("Constraint1", new DataColumn[] { this.columnID }, true));
                // IDs are assigned by the table; with AutoIncrement the first row gets 0, then 1,
                // 2 and so on, since seed and step keep their defaults.
                this.columnID.AutoIncrement = true;
                this.columnID.AllowDBNull = false;
                this.columnID.Unique = true;
            }

            public _TableRow New_TableRow()
            {
                return (_TableRow) this.NewRow();
            }

            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new _TableRow(builder);
            }

            /// <summary>
            /// The base handler runs first so ordinary DataTable subscribers see the change before
            /// the typed ones.
            /// </summary>
            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                base.OnRowChanged(e);
                if (this._TableRowChangedEvent != null)
                {
                    // The cast assumes every row in this table was created through
                    // NewRowFromBuilder as a typed row.
                    this._TableRowChangedEvent(this, new _TableRowChangeEvent((_TableRow) e.Row, e.Action));
                }
            }

            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (this._TableRowChangingEvent != null)
                {
                    this._TableRowChangingEvent(this, new _TableRowChangeEvent((_TableRow) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (this._TableRowDeletedEvent != null)
                {
                    this._TableRowDeletedEvent(this, new _TableRowChangeEvent((_TableRow) e.Row, e.Action));
                }
            }

            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (this._TableRowDeletingEvent != null)
                {
                    this._TableRowDeletingEvent(this, new _TableRowChangeEvent((_TableRow) e.Row, e.Action));
                }
            }

            /// <summary>
            /// Rows.Remove takes the row out of the table at once, unlike Delete, so it is not kept
            /// for a later AcceptChanges or RejectChanges.
            /// </summary>
            public void Remove_TableRow(_TableRow row)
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

            public _TableRow this[int index]
            {
                get
                {
                    // Index is a position in Rows, not an ID; out-of-range values throw.
                    return (_TableRow) this.Rows[index];
                }
            }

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
        public class _TableRow : DataRow
        {
            private _TableDataTable table_Table;

            internal _TableRow(DataRowBuilder rb) : base(rb)
            {
                // The owning table is cached here so the accessors can reach its column objects
                // without casting each time.
                this.table_Table = (_TableDataTable) this.Table;
            }

            public bool IsrestNull()
            {
                return this.IsNull(this.table_Table.restColumn);
            }

            public void SetrestNull()
            {
                // Setting DBNull is the only way to clear the text, because the typed setter takes
                // a string.
                this[this.table_Table.restColumn] = RuntimeHelpers.GetObjectValue(Convert.DBNull);
            }

            public int ID
            {
                get
                {
                    // Reading ID on a row whose value is DBNull throws, since the conversion to
                    // int cannot handle it.
                    return IntegerType.FromObject(this[this.table_Table.IDColumn]);
                }
                set
                {
                    this[this.table_Table.IDColumn] = value;
                }
            }

            public string rest
            {
                get
                {
                    try
                    {
                        // A DBNull value fails the string conversion, and that failure is rethrown
                        // as StrongTypingException; check IsrestNull first.
                        return StringType.FromObject(this[this.table_Table.restColumn]);
                    }
                    catch (InvalidCastException exception1)
                    {
                        // Records the error for the Visual Basic runtime's Err object before
                        // rethrowing.
                        ProjectData.SetProjectError(exception1);
                        InvalidCastException exception = exception1;
                        throw new StrongTypingException("Impossibile ottenere un valore perché è DBNull.", exception);
                    }
                }
                set
                {
                    this[this.table_Table.restColumn] = value;
                }
            }
        }

        [DebuggerStepThrough]
        public class _TableRowChangeEvent : EventArgs
        {
            /// <summary>
            /// Carries the typed row and the action that triggered the row event.
            /// </summary>
            private DataSet16._TableRow eventRow;
            private DataRowAction eventAction;

            public _TableRowChangeEvent(DataSet16._TableRow row, DataRowAction action)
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

            public DataSet16._TableRow Row
            {
                get
                {
                    return this.eventRow;
                }
            }
        }
    }
}
