using System;
using DataBase;

namespace AddressBookExample
{
    /// <summary>
    /// Uses the DataSet1 library as a caller would: adds people, finds one by name, writes the set
    /// to an XML file (with its schema) and reads it back into a new DataSet1.
    /// </summary>
    public static class Program
    {
        public static void Main(string[] args)
        {
            string file = args.Length > 0 ? args[0] : "通讯录.xml";
            DataSet1 book = new DataSet1();
            book.通讯录.Add通讯录Row(new DateTime(1980, 5, 1), "销售部", "张三", "男");
            book.通讯录.Add通讯录Row(new DateTime(1985, 9, 12), "财务部", "李四", "女");
            DataSet1.通讯录Row row = book.通讯录.New通讯录Row();
            row.姓名 = "王五";
            row.单位 = "技术部";
            book.通讯录.Add通讯录Row(row);

            DataSet1.通讯录Row found = book.通讯录.FindBy姓名("李四");
            Console.WriteLine("找到: " + found.姓名 + " " + found.单位 + " " + found.性别 + " " + found.出生年月.ToString("yyyy-MM-dd"));

            book.WriteXml(file, System.Data.XmlWriteMode.WriteSchema);
            Console.WriteLine("已写入 " + file);

            DataSet1 copy = new DataSet1();
            copy.ReadXml(file);
            Console.WriteLine("读回 " + copy.通讯录.Count + " 行:");
            foreach (DataSet1.通讯录Row r in copy.通讯录)
            {
                string born = r.Is出生年月Null() ? "(无)" : r.出生年月.ToString("yyyy-MM-dd");
                string sex = r.Is性别Null() ? "(无)" : r.性别;
                Console.WriteLine(r.姓名 + " " + r.单位 + " " + sex + " " + born);
            }
        }
    }
}
