/*
 * Tests the typed DataSet DataSet1 and its table 通讯录: adding rows, reading typed columns, lookup
 * and removal by 姓名, key rules, null columns, typed row events, and copies made by Clone, XML and
 * binary serialization. TwoPeople builds the two-row data most tests start from, and its second
 * row leaves 出生年月 and 性别 unset so that null handling can be checked. AssertSamePeople checks that
 * a set read back holds that same data, including the null. Each test makes its own DataSet1, so
 * no rows pass between tests.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Runtime.Serialization.Formatters.Binary;
using DataBase;
using Xunit;

public class DataSet1Tests
{
    /// <summary>
    /// The value overload takes the columns in the order 出生年月, 单位, 姓名, 性别, as the first test's
    /// asserts show. The second row is built through New通讯录Row and gets only 姓名 and 单位, so its
    /// other two columns stay DBNull.
    /// </summary>
    private static DataSet1 TwoPeople()
    {
        DataSet1 book = new DataSet1();
        book.通讯录.Add通讯录Row(new DateTime(1980, 5, 1), "销售部", "张三", "男");
        DataSet1.通讯录Row row = book.通讯录.New通讯录Row();
        row.姓名 = "李四";
        row.单位 = "财务部";
        book.通讯录.Add通讯录Row(row);
        return book;
    }

    [Fact]
    public void RowsAreAddedReadFoundByNameAndRemoved()
    {
        DataSet1 book = TwoPeople();
        Assert.Equal(2, book.通讯录.Count);
        DataSet1.通讯录Row first = book.通讯录[0];
        Assert.Equal(new DateTime(1980, 5, 1), first.出生年月);
        Assert.Equal("销售部", first.单位);
        Assert.Equal("张三", first.姓名);
        Assert.Equal("男", first.性别);
        DataSet1.通讯录Row found = book.通讯录.FindBy姓名("李四");
        // Same, not Equal: FindBy姓名 returns the row object held by the table, so changes made
        // through it reach the table.
        Assert.Same(book.通讯录[1], found);
        Assert.Equal("财务部", found.单位);
        Assert.Null(book.通讯录.FindBy姓名("王五"));
        // Removing the row drops the count from 2 to 1, and the same name then finds nothing.
        book.通讯录.Remove通讯录Row(found);
        Assert.Equal(1, book.通讯录.Count);
        Assert.Null(book.通讯录.FindBy姓名("李四"));
    }

    [Fact]
    public void TheNameKeyRefusesDuplicatesAnyCaseAndMissingNames()
    {
        DataSet1 book = TwoPeople();
        // A second row with an existing 姓名 is refused, so 姓名 is a unique key.
        Assert.Throws<ConstraintException>(() => book.通讯录.Add通讯录Row(DateTime.Today, "x", "张三", "女"));
        book.通讯录.Add通讯录Row(DateTime.Today, "x", "Tom", "男");
        // "tom" clashes with "Tom", so the key compares names without regard to case; a DataSet's
        // CaseSensitive is false unless set.
        Assert.Throws<ConstraintException>(() => book.通讯录.Add通讯录Row(DateTime.Today, "x", "tom", "男"));
        DataSet1.通讯录Row nameless = book.通讯录.New通讯录Row();
        nameless.单位 = "x";
        // The key column allows no null. None of the three failed adds leaves a row, so the count
        // is the two fixture rows plus "Tom".
        Assert.Throws<NoNullAllowedException>(() => book.通讯录.Add通讯录Row(nameless));
        Assert.Equal(3, book.通讯录.Count);
    }

    [Fact]
    public void NullColumnsAreToldAndReadingThemThrowsStrongTypingException()
    {
        DataSet1.通讯录Row row = TwoPeople().通讯录.FindBy姓名("李四");
        Assert.True(row.Is出生年月Null());
        Assert.False(row.Is单位Null());
        // The typed getter throws on DBNull rather than returning a default date, so callers must
        // test Is出生年月Null first.
        Assert.Throws<StrongTypingException>(() => row.出生年月);
        row.Set单位Null();
        Assert.True(row.Is单位Null());
    }

    [Fact]
    public void TypedRowEventsFireWithTheTypedRow()
    {
        DataSet1 book = new DataSet1();
        List<string> seen = new List<string>();
        DataSet1.通讯录Row added = null;
        // A deleted row has no current version, so the delete handlers read 姓名 from the original
        // version, which exists once AcceptChanges has run.
        book.通讯录.通讯录RowChanging += (s, e) => seen.Add("Changing " + e.Action + " " + e.Row.姓名);
        book.通讯录.通讯录RowChanged += (s, e) => { seen.Add("Changed " + e.Action + " " + e.Row.姓名); added = e.Row; };
        book.通讯录.通讯录RowDeleting += (s, e) => seen.Add("Deleting " + e.Action + " " + e.Row["姓名", DataRowVersion.Original]);
        book.通讯录.通讯录RowDeleted += (s, e) => seen.Add("Deleted " + e.Action + " " + e.Row["姓名", DataRowVersion.Original]);
        DataSet1.通讯录Row row = book.通讯录.Add通讯录Row(DateTime.Today, "x", "张三", "男");
        Assert.Same(row, added);
        // AcceptChanges raises a Commit pair of events and gives the row the original version that
        // the delete handlers read.
        book.AcceptChanges();
        row.单位 = "y";
        row.Delete();
        // Every action raises its Changing event before its Changed event, which gives eight
        // entries for the four actions.
        Assert.Equal(new[] {
            "Changing Add 张三", "Changed Add 张三", "Changing Commit 张三", "Changed Commit 张三",
            "Changing Change 张三", "Changed Change 张三", "Deleting Delete 张三", "Deleted Delete 张三" }, seen);
    }

    [Fact]
    public void CloneXmlAndBinarySerializationKeepTheTypedTableAndRows()
    {
        DataSet1 book = TwoPeople();
        // Clone copies the typed schema and no rows, yet the copy still adds rows and finds them
        // by key.
        DataSet1 clone = (DataSet1)book.Clone();
        Assert.Equal(0, clone.通讯录.Count);
        clone.通讯录.Add通讯录Row(DateTime.Today, "x", "王五", "男");
        Assert.Equal("王五", clone.通讯录.FindBy姓名("王五").姓名);

        string file = Path.Combine(Path.GetTempPath(), "DataSet1Tests.xml");
        // WriteSchema stores the schema with the data, and ReadXml fills a fresh DataSet1 from it.
        book.WriteXml(file, XmlWriteMode.WriteSchema);
        DataSet1 read = new DataSet1();
        read.ReadXml(file);
        AssertSamePeople(read);

        MemoryStream stream = new MemoryStream();
        // The cast after Deserialize only works if the stream rebuilds a DataSet1 and not a plain
        // DataSet.
        new BinaryFormatter().Serialize(stream, book);
        stream.Position = 0;
        AssertSamePeople((DataSet1)new BinaryFormatter().Deserialize(stream));
    }

    /// <summary>
    /// Also checks that the second row's null 出生年月 is still null after the round trip.
    /// </summary>
    private static void AssertSamePeople(DataSet1 set)
    {
        Assert.Equal(2, set.通讯录.Count);
        DataSet1.通讯录Row zhang = set.通讯录.FindBy姓名("张三");
        Assert.Equal(new DateTime(1980, 5, 1), zhang.出生年月);
        Assert.Equal("男", zhang.性别);
        DataSet1.通讯录Row li = set.通讯录.FindBy姓名("李四");
        Assert.Equal("财务部", li.单位);
        Assert.True(li.Is出生年月Null());
    }
}
