/*
 * Defines a strongly typed DataSet that holds one table named "通讯录". Each table column is cached
 * in a field, and rows come back as typed 通讯录Row objects. A fresh instance builds the schema in
 * InitClass. The serialization constructor and ReadXmlSerializable instead rebuild the schema from
 * stored or read XML, merge it in, and then call InitVars to re-point the cached table and column
 * fields at the actual objects. The same InitVars rebinding runs after Clone and whenever a table
 * or relation is removed, so the cached fields stay in step with the Tables collection.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Runtime.Serialization;
using System.Xml;
using System.Xml.Schema;

namespace DataBase
{
    /// <summary>
    /// 通讯录的强类型数据集
    /// </summary>
    [Serializable]
    [DesignerCategory("code")]
    [ToolboxItem(true)]
    [DebuggerStepThrough]
    public class DataSet1 : DataSet
    {
        /// <summary>
        /// Cached reference to the table inside Tables; InitVars keeps it in step, and it is null
        /// when no table named "通讯录" exists.
        /// </summary>
        private 通讯录DataTable table通讯录;

        public DataSet1()
        {
            InitClass();
            // One handler serves both collections; SchemaChanged only reacts to removals,
            // re-pointing the cached field so it does not keep referring to a table no longer in
            // the set.
            CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
            Tables.CollectionChanged += schemaChangedHandler;
            Relations.CollectionChanged += schemaChangedHandler;
        }

        /// <summary>
        /// Rebuilds the set from a serialized schema string when one is present, and falls back to
        /// the default schema from InitClass when it is absent. In both cases GetSerializationData
        /// then loads the serialized contents.
        /// </summary>
        protected DataSet1(SerializationInfo info, StreamingContext context)
        {
            string strSchema = (string)info.GetValue("XmlSchema", typeof(string));
            if (strSchema != null)
            {
                DataSet ds = new DataSet();
                XmlTextReader schemaReader = new XmlTextReader(new StringReader(strSchema));
                // Prohibiting DTDs and clearing the resolver means the schema text cannot pull in
                // external resources while it is parsed.
                schemaReader.DtdProcessing = DtdProcessing.Prohibit;
                schemaReader.XmlResolver = null;
                ds.ReadXmlSchema(schemaReader);
                if (ds.Tables["通讯录"] != null)
                {
                    // The copy constructor only copies table-level settings, not columns; the
                    // columns arrive through Merge below.
                    Tables.Add(new 通讯录DataTable(ds.Tables["通讯录"]));
                }
                DataSetName = ds.DataSetName;
                Prefix = ds.Prefix;
                Namespace = ds.Namespace;
                Locale = ds.Locale;
                CaseSensitive = ds.CaseSensitive;
                EnforceConstraints = ds.EnforceConstraints;
                // MissingSchemaAction.Add lets the merge create the columns and constraints the
                // typed table lacks, so InitVars must run after it or the column fields stay null.
                Merge(ds, false, MissingSchemaAction.Add);
                InitVars();
            }
            else
            {
                InitClass();
            }
            GetSerializationData(info, context);
            CollectionChangeEventHandler schemaChangedHandler = new CollectionChangeEventHandler(SchemaChanged);
            Tables.CollectionChanged += schemaChangedHandler;
            Relations.CollectionChanged += schemaChangedHandler;
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public 通讯录DataTable 通讯录
        {
            get
            {
                return table通讯录;
            }
        }

        /// <summary>
        /// base.Clone copies the schema into new objects, so the clone's cached table and column
        /// fields must be rebound to its own copies rather than the original's.
        /// </summary>
        public override DataSet Clone()
        {
            DataSet1 cln = (DataSet1)base.Clone();
            cln.InitVars();
            return cln;
        }

        /// <summary>
        /// Returning false for tables and relations keeps them from being written out separately,
        /// since the constructor recreates them from the schema.
        /// </summary>
        protected override bool ShouldSerializeTables()
        {
            return false;
        }

        protected override bool ShouldSerializeRelations()
        {
            return false;
        }

        /// <summary>
        /// Reset clears the current schema and data first, so the table added below does not
        /// collide with an existing table of the same name.
        /// </summary>
        protected override void ReadXmlSerializable(XmlReader reader)
        {
            Reset();
            DataSet ds = new DataSet();
            ds.ReadXml(reader);
            if (ds.Tables["通讯录"] != null)
            {
                Tables.Add(new 通讯录DataTable(ds.Tables["通讯录"]));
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

        /// <summary>
        /// The schema is written to memory and then parsed back as an XmlSchema object.
        /// </summary>
        protected override XmlSchema GetSchemaSerializable()
        {
            MemoryStream stream = new MemoryStream();
            WriteXmlSchema(new XmlTextWriter(stream, null));
            // Rewinds to the start; without it the reader would begin at the end of the written
            // schema and see nothing.
            stream.Position = 0L;
            return XmlSchema.Read(new XmlTextReader(stream), null);
        }

        /// <summary>
        /// A table named "通讯录" that is a plain DataTable rather than a 通讯录DataTable would make this
        /// cast throw InvalidCastException.
        /// </summary>
        internal void InitVars()
        {
            table通讯录 = (通讯录DataTable)Tables["通讯录"];
            if (table通讯录 != null)
            {
                table通讯录.InitVars();
            }
        }

        private void InitClass()
        {
            DataSetName = "DataSet1";
            Prefix = "";
            Namespace = "http://www.tempuri.org/DataSet1.xsd";
            Locale = new CultureInfo("zh-CN");
            CaseSensitive = false;
            // With constraints enforced, the unique key on 姓名 is checked on every add or change,
            // not deferred.
            EnforceConstraints = true;
            table通讯录 = new 通讯录DataTable();
            Tables.Add(table通讯录);
        }

        private bool ShouldSerialize通讯录()
        {
            return false;
        }

        private void SchemaChanged(object sender, CollectionChangeEventArgs e)
        {
            if (e.Action == CollectionChangeAction.Remove)
            {
                InitVars();
            }
        }

        /// <summary>
        /// 通讯录表
        /// </summary>
        [DebuggerStepThrough]
        public class 通讯录DataTable : DataTable, IEnumerable
        {
            private DataColumn column出生年月;
            private DataColumn column单位;
            private DataColumn column姓名;
            private DataColumn column性别;

            public event 通讯录RowChangeEventHandler 通讯录RowChanging;
            public event 通讯录RowChangeEventHandler 通讯录RowChanged;
            public event 通讯录RowChangeEventHandler 通讯录RowDeleting;
            public event 通讯录RowChangeEventHandler 通讯录RowDeleted;

            internal 通讯录DataTable() : base("通讯录")
            {
                InitClass();
            }

            /// <summary>
            /// Copies settings from a source table that must belong to a DataSet, because
            /// table.DataSet is read without a null check. CaseSensitive, Locale and Namespace are
            /// only set when they differ from the owning set's values, so in the usual case the new
            /// table keeps inheriting them. Locales are compared by culture name.
            /// </summary>
            internal 通讯录DataTable(DataTable table) : base(table.TableName)
            {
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
                DisplayExpression = table.DisplayExpression;
            }

            /// <summary>
            /// Same as Rows.Count, including rows marked deleted but not yet accepted.
            /// </summary>
            [Browsable(false)]
            public int Count
            {
                get
                {
                    return Rows.Count;
                }
            }

            internal DataColumn 出生年月Column
            {
                get
                {
                    return column出生年月;
                }
            }

            internal DataColumn 单位Column
            {
                get
                {
                    return column单位;
                }
            }

            internal DataColumn 姓名Column
            {
                get
                {
                    return column姓名;
                }
            }

            internal DataColumn 性别Column
            {
                get
                {
                    return column性别;
                }
            }

            public 通讯录Row this[int index]
            {
                get
                {
                    // An out-of-range index throws from Rows; the cast holds because
                    // NewRowFromBuilder builds every row as a 通讯录Row.
                    return (通讯录Row)Rows[index];
                }
            }

            public void Add通讯录Row(通讯录Row row)
            {
                Rows.Add(row);
            }

            /// <summary>
            /// The ItemArray values are positional and follow the column order set in InitClass. A
            /// 姓名 equal to an existing row's raises a ConstraintException from Rows.Add, and a null
            /// 姓名 is also rejected.
            /// </summary>
            public 通讯录Row Add通讯录Row(DateTime 出生年月, string 单位, string 姓名, string 性别)
            {
                通讯录Row row = (通讯录Row)NewRow();
                row.ItemArray = new object[] { 出生年月, 单位, 姓名, 性别 };
                Rows.Add(row);
                return row;
            }

            public 通讯录Row FindBy姓名(string 姓名)
            {
                // Rows.Find needs a primary key, which InitClass sets on 姓名. It returns null when
                // no row matches.
                return (通讯录Row)Rows.Find(new object[] { 姓名 });
            }

            public IEnumerator GetEnumerator()
            {
                return Rows.GetEnumerator();
            }

            public override DataTable Clone()
            {
                通讯录DataTable cln = (通讯录DataTable)base.Clone();
                // Rebinds the clone's column fields to its own copied columns.
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// DataTable uses this when it needs a fresh copy of the table, so copies keep the
            /// typed class.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new 通讯录DataTable();
            }

            internal void InitVars()
            {
                column出生年月 = Columns["出生年月"];
                column单位 = Columns["单位"];
                column姓名 = Columns["姓名"];
                column性别 = Columns["性别"];
            }

            private void InitClass()
            {
                column出生年月 = new DataColumn("出生年月", typeof(DateTime), null, MappingType.Element);
                Columns.Add(column出生年月);
                column单位 = new DataColumn("单位", typeof(string), null, MappingType.Element);
                Columns.Add(column单位);
                column姓名 = new DataColumn("姓名", typeof(string), null, MappingType.Element);
                Columns.Add(column姓名);
                column性别 = new DataColumn("性别", typeof(string), null, MappingType.Element);
                Columns.Add(column性别);
                // The final true makes this constraint the primary key on 姓名, which FindBy姓名
                // depends on.
                Constraints.Add(new UniqueConstraint("Constraint1", new DataColumn[] { column姓名 }, true));
                column姓名.AllowDBNull = false;
                column姓名.Unique = true;
            }

            public 通讯录Row New通讯录Row()
            {
                return (通讯录Row)NewRow();
            }

            /// <summary>
            /// Called by NewRow, so every row this table creates is a 通讯录Row and the casts in the
            /// indexer and event handlers succeed.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new 通讯录Row(builder);
            }

            protected override Type GetRowType()
            {
                return typeof(通讯录Row);
            }

            protected override void OnRowChanged(DataRowChangeEventArgs e)
            {
                // The base handlers run before the typed events in each of these four overrides.
                // Typed listeners are only called when at least one is attached.
                base.OnRowChanged(e);
                if (通讯录RowChanged != null)
                {
                    通讯录RowChanged(this, new 通讯录RowChangeEvent((通讯录Row)e.Row, e.Action));
                }
            }

            protected override void OnRowChanging(DataRowChangeEventArgs e)
            {
                base.OnRowChanging(e);
                if (通讯录RowChanging != null)
                {
                    通讯录RowChanging(this, new 通讯录RowChangeEvent((通讯录Row)e.Row, e.Action));
                }
            }

            protected override void OnRowDeleted(DataRowChangeEventArgs e)
            {
                base.OnRowDeleted(e);
                if (通讯录RowDeleted != null)
                {
                    通讯录RowDeleted(this, new 通讯录RowChangeEvent((通讯录Row)e.Row, e.Action));
                }
            }

            protected override void OnRowDeleting(DataRowChangeEventArgs e)
            {
                base.OnRowDeleting(e);
                if (通讯录RowDeleting != null)
                {
                    通讯录RowDeleting(this, new 通讯录RowChangeEvent((通讯录Row)e.Row, e.Action));
                }
            }

            public void Remove通讯录Row(通讯录Row row)
            {
                Rows.Remove(row);
            }
        }

        /// <summary>
        /// 通讯录中的一行
        /// </summary>
        [DebuggerStepThrough]
        public class 通讯录Row : DataRow
        {
            private 通讯录DataTable table通讯录;

            /// <summary>
            /// Caches the owning table so the typed properties can reach its column fields
            /// directly.
            /// </summary>
            internal 通讯录Row(DataRowBuilder rb) : base(rb)
            {
                table通讯录 = (通讯录DataTable)Table;
            }

            public DateTime 出生年月
            {
                get
                {
                    // A DBNull value cannot be cast to DateTime; the cast's InvalidCastException
                    // is rewrapped as StrongTypingException. Callers can test Is出生年月Null first to
                    // avoid it.
                    try
                    {
                        return (DateTime)this[table通讯录.出生年月Column];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set
                {
                    this[table通讯录.出生年月Column] = value;
                }
            }

            public string 单位
            {
                get
                {
                    try
                    {
                        return (string)this[table通讯录.单位Column];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set
                {
                    this[table通讯录.单位Column] = value;
                }
            }

            public string 姓名
            {
                // Unlike the other getters there is no DBNull wrapping here, because the column
                // disallows nulls once a row is in the table.
                get
                {
                    return (string)this[table通讯录.姓名Column];
                }
                set
                {
                    this[table通讯录.姓名Column] = value;
                }
            }

            public string 性别
            {
                get
                {
                    try
                    {
                        return (string)this[table通讯录.性别Column];
                    }
                    catch (InvalidCastException e)
                    {
                        throw new StrongTypingException("无法获取值，因为它是 DBNull。", e);
                    }
                }
                set
                {
                    this[table通讯录.性别Column] = value;
                }
            }

            public bool Is出生年月Null()
            {
                return IsNull(table通讯录.出生年月Column);
            }

            public void Set出生年月Null()
            {
                // Convert.DBNull marks the field as null; reading 出生年月 afterwards throws until a
                // value is set again.
                this[table通讯录.出生年月Column] = Convert.DBNull;
            }

            public bool Is单位Null()
            {
                return IsNull(table通讯录.单位Column);
            }

            public void Set单位Null()
            {
                this[table通讯录.单位Column] = Convert.DBNull;
            }

            public bool Is性别Null()
            {
                return IsNull(table通讯录.性别Column);
            }

            public void Set性别Null()
            {
                this[table通讯录.性别Column] = Convert.DBNull;
            }
        }

        /// <summary>
        /// 通讯录行变化事件参数
        /// </summary>
        [DebuggerStepThrough]
        public class 通讯录RowChangeEvent : EventArgs
        {
            /// <summary>
            /// Holds the row and action passed at construction; neither can be changed afterwards.
            /// </summary>
            private 通讯录Row eventRow;
            private DataRowAction eventAction;

            public 通讯录RowChangeEvent(通讯录Row row, DataRowAction action)
            {
                eventRow = row;
                eventAction = action;
            }

            public 通讯录Row Row
            {
                get
                {
                    return eventRow;
                }
            }

            public DataRowAction Action
            {
                get
                {
                    return eventAction;
                }
            }
        }

        /// <summary>
        /// Handler type for the four typed row events raised by 通讯录DataTable.
        /// </summary>
        public delegate void 通讯录RowChangeEventHandler(object sender, 通讯录RowChangeEvent e);
    }
}
