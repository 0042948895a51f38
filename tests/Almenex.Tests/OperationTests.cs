using System;
using System.Collections.Generic;
using System.Data.OleDb;
using System.IO;
using Xunit;

namespace Almenex.Tests
{
    // Almenex.Operation over the stand-in, on a fresh database, with the SQL that the program sends.
    public class OperationTests : IDisposable
    {
        private readonly string file = TestDatabase.Create();
        private readonly OleDbConnection connection;
        private readonly Operation operation;

        public OperationTests()
        {
            connection = new OleDbConnection("provider=microsoft.Jet.OLEDB.4.0;Data Source= " + file);
            connection.Open();
            operation = new Operation(connection);
        }

        public void Dispose()
        {
            connection.Close();
            File.Delete(file);
        }

        private bool Buy(string orderId, double total) =>
            operation.InsertRecords("insert into 采购记录 (单号,供应商名称,导购员,总额,已付,日期,状态,说明 )  values ( '" + orderId + "','美发用品公司','王芳'," + total + ",0,'2024-03-01','未审','')");

        [Fact]
        public void InsertRecords_adds_the_order_that_GetDataTable_lists()
        {
            Assert.True(operation.InsertRecords("insert into 美容记录 (单号,会员卡号,客户名称,业务员,总额,已收,日期,状态,说明 )  values ( 'M001','','张三','王芳',80,80,'2024-03-01','未审','')"));

            var table = operation.GetDataTable("select 单号 from 美容记录");

            Assert.Single(table.Rows);
            Assert.Equal("M001", table.Rows[0]["单号"]);
        }

        [Fact]
        public void GetUniqueValue_gives_the_first_value_as_text_or_empty()
        {
            Buy("B001", 100);
            Buy("B002", 50.5);

            Assert.Equal("150.5", operation.GetUniqueValue("select sum(总额) from 采购记录 "));
            Assert.Equal("", operation.GetUniqueValue("Select 状态 From 采购记录 Where 单号='B999'"));
        }

        [Fact]
        public void GetRecords_reads_each_record()
        {
            operation.InsertRecords("insert into 员工档案 (姓名,性别) values ('王芳','女')");
            operation.InsertRecords("insert into 员工档案 (姓名,性别) values ('李强','男')");

            var names = new List<string>();
            OleDbDataReader reader = operation.GetRecords("select 姓名 from 员工档案 ");
            while (reader.Read())
                names.Add((string)reader["姓名"]);

            names.Sort();
            Assert.Equal(new[] { "李强", "王芳" }, names);
        }

        [Fact]
        public void UpdateRecords_gives_the_records_changed_and_0_when_none_match()
        {
            Buy("B001", 100);

            Assert.Equal(1.0, operation.UpdateRecords("Update 采购记录 Set 状态='已审' Where 单号='B001'"));
            Assert.Equal("已审", operation.GetUniqueValue("Select 状态 From 采购记录 Where 单号='B001'"));
            Assert.Equal(0.0, operation.UpdateRecords("Update 采购记录 Set 状态='已审' Where 单号='B999'"));
        }

        [Fact]
        public void DeleteRecords_takes_Access_delete_star()
        {
            operation.InsertRecords("Insert into 采购配件材料 (单号,配件编号,配件名称,数量,单价,总额) values ( 'B001','P01','洗发水',2,30,60)");
            operation.InsertRecords("Insert into 采购配件材料 (单号,配件编号,配件名称,数量,单价,总额) values ( 'B001','P02','护发素',1,40,40)");

            Assert.Equal(2.0, operation.DeleteRecords("delete * from  采购配件材料 where 单号='B001'"));
            Assert.Equal("0", operation.GetUniqueValue("Select Count(*) from 采购配件材料"));
        }

        [Fact]
        public void A_failed_insert_shows_its_message_and_returns_False()
        {
            Buy("B001", 100);
            bool inserted = true;

            string caption = TestDatabase.CloseMessageBox(() => inserted = Buy("B001", 20));

            Assert.Equal("插入出错", caption);
            Assert.False(inserted);
        }
    }
}
