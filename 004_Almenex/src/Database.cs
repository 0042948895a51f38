/*
 * Wraps an already opened OLE DB connection to a Jet database, with one method per SQL verb that
 * takes a full statement text and returns rows, a single value or an affected-row count.
 * Connection builds and opens the connection from a file path and reports success through
 * IsOpened, and its Connect field is what Operation's constructor expects to receive. Every
 * Operation method drops the first six characters of the statement and puts its own verb in their
 * place. Failures are reported to the user with message boxes and turned into null, an empty
 * string, false or negative codes instead of exceptions.
 */
using System;
using System.Data;
using System.Data.OleDb;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Almenex
{
    public class Operation
    {
        private OleDbConnection Conn;// 对象

        private OleDbCommand cmd;// 对象

        private OleDbDataReader Reader;// 对象

        public string Author()
        {
            // 作者
            return "李明";
        }

        /// <summary>
        /// Returns the first table filled from the query, or null after a message box if anything
        /// throws. Unlike the other methods it does not test Conn.State, because a data adapter
        /// opens a closed connection for the fill and closes it again.
        /// </summary>
        public DataTable GetDataTable(string Condition)
        {
            // 带条件的取数据表
            Condition = "Select " + Strings.Mid(Condition, 7);

            try
            {
                var dataAdapter = new OleDbDataAdapter(Condition, Conn);
                var ds_1 = new DataSet();
                dataAdapter.Fill(ds_1);
                return ds_1.Tables[0];
            }
            catch (Exception ex)
            {
                Interaction.MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库");
            }

            return null;
        }

        /// <summary>
        /// Returns the first column of the first row as a string. It returns an empty string when
        /// there is no row or the connection is not open, so an empty result cannot be told apart
        /// from a stored empty value.
        /// </summary>
        public string GetUniqueValue(string Condition)
        {
            // 取唯一值
            Condition = "Select " + Strings.Mid(Condition, 7);

            if (Conn.State == ConnectionState.Open)
            {
                cmd = new OleDbCommand(Condition, Conn);
                Reader = cmd.ExecuteReader();
                if (Reader.Read())
                {
                    // The finally block closes the reader even on the early return, which keeps
                    // the shared Reader field from staying open.
                    try
                    {
                        return Conversions.ToString(Reader.GetValue(0));
                    }
                    finally
                    {
                        Reader.Close();
                    }
                }        
                Reader.Close();
            }
            else
            {
                Interaction.MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库");
            }
            return "";
        }


        /// <summary>
        /// Returns the reader still open, so the caller owns it and must close it. The same reader
        /// is also held in the shared Reader field, which the next query on this object replaces.
        /// </summary>
        public OleDbDataReader GetRecords(string Condition)
        {
            // 返回查询记录集
            Condition = "Select " + Strings.Mid(Condition, 7);

            try
            {
                if (Conn.State == ConnectionState.Open)
                {
                    cmd = new OleDbCommand(Condition, Conn);
                    Reader = cmd.ExecuteReader();
                    return Reader;
                }
                Interaction.MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库");
            }
            catch (Exception)
            {
                Interaction.MsgBox("查询出错,请确认各属性及参数的正确性!\r\n\r\nCondition= " + Condition, MsgBoxStyle.Question, "数据库查询出错");
            }

            return null;
        }


        /// <summary>
        /// Returns the number of rows removed, 0 when nothing matched, -1 when the connection is
        /// closed and -2 when the command throws.
        /// </summary>
        public double DeleteRecords(string Sentence)
        {
            // 删除
            Sentence = "Delete " + Strings.Mid(Sentence, 7);

            try
            {
                if (Conn.State == ConnectionState.Open)
                {
                    cmd = new OleDbCommand(Sentence, Conn);
                    double Deleted = cmd.ExecuteNonQuery();
                    if (Deleted >= 1.0) // 检查是否生效
                    {
                        return Deleted;
                    }
                }
                else
                {
                    Interaction.MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库");
                    return -1.0;
                }
            }
            catch (Exception)
            {
                Interaction.MsgBox("删除失败,请检查" + Sentence + "是否正确!", MsgBoxStyle.Question, "删除失败");
                return -2.0;
            }

            return 0.0;
        }

        /// <summary>
        /// Returns true only when at least one row was inserted. A closed connection and a failed
        /// command both give false, each after a message box.
        /// </summary>
        public bool InsertRecords(string Sentence)
        {
            // 插入
            Sentence = "Insert " + Strings.Mid(Sentence, 7);

            try
            {
                if (Conn.State == ConnectionState.Open)
                {
                    cmd = new OleDbCommand(Sentence, Conn);
                    if (cmd.ExecuteNonQuery() >= 1)
                    {
                        return true;
                    }
                }
                else
                {
                    Interaction.MsgBox("无法打开数据库！", MsgBoxStyle.Information, " 连接数据库");
                }
            }
            catch (Exception)
            {
                Interaction.MsgBox("插入记录时出错,请查看是不是由于 [主键] 的值相同而出了差错!\r\n" + Sentence, MsgBoxStyle.Question, "插入出错");
            }

            return false;
        }

        /// <summary>
        /// Uses the same return codes as DeleteRecords, but a closed connection returns -1 without
        /// showing any message.
        /// </summary>
        public double UpdateRecords(string Sentence)
        {
            // 更新
            Sentence = "Update " + Strings.Mid(Sentence, 7);

            try
            {
                if (Conn.State == ConnectionState.Open)
                {
                    cmd = new OleDbCommand(Sentence, Conn);
                    double changed = cmd.ExecuteNonQuery();
                    if (changed >= 1.0)
                    {
                        return changed;
                    }
                }
                else
                {
                    return -1.0;
                }
            }
            catch (Exception)
            {
                Interaction.MsgBox("更新失败,请检查" + Sentence + "是否正确!", MsgBoxStyle.Question, "更新失败");
                return -2.0;
            }

            return 0.0;
        }

        /// <summary>
        /// Only stores the connection. Opening it is left to the caller, usually through the
        /// Connection class.
        /// </summary>
        public Operation(OleDbConnection Connection)
        {
            this.Conn = Connection;
        }
    }

    public class Connection
    {
        public OleDbConnection Connect;
        public bool IsOpened;

        /// <summary>
        /// The null check covers constructions where Connect was never assigned.
        /// </summary>
        public void Close()
        {
            // 关闭连接
            if (Connect != null)
            {
                Connect.Close();
            }
        }

        /// <summary>
        /// IsOpened ends up true only when Open succeeds and the state reads Open. Any exception
        /// leaves it false and shows the path that was tried.
        /// </summary>
        public Connection(string PathAndName)
        {
            try
            {
                if (DateAndTime.Now.Year > 2006) // 检查程序是否已经过期
                {
                    Interaction.MsgBox("对不起，由于软件程序中的Wuming.dll 已过期，请与作者联系！\r\nEmail：author@mail.example　QQ：10000001", MsgBoxStyle.Information, "李明");
                    if (Connect != null)
                    {
                        Connect.Close(); // 关闭数据库连接
                    }
                    IsOpened = false;
                }
                else
                {
                    // The path is appended as the Data Source of a Jet 4.0 OLE DB connection
                    // string.
                    Connect = new OleDbConnection("provider=microsoft.Jet.OLEDB.4.0;Data Source= " + PathAndName);
                    Connect.Open(); // 打开数据库

                    if (Connect.State == ConnectionState.Open)
                    {
                        IsOpened = true;
                    }
                }
            }
            catch (Exception ex)
            {
                IsOpened = false;
                Interaction.MsgBox("无法打开数据库" + PathAndName + "请确认数据库和文件名是否有错!", MsgBoxStyle.Information, "数据库无法打开");
            }
        }
    }
}
