using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Mono.Data.Sqlite;

namespace Almenex.Tests
{
    static class TestDatabase
    {
        // A fresh database made from the program's schema.sql.
        public static string Create()
        {
            string file = Path.Combine(Path.GetTempPath(), "almenex-" + Guid.NewGuid() + ".mdb");
            using (var sqlite = new SqliteConnection("Data Source=" + file))
            {
                sqlite.Open();
                using (var command = sqlite.CreateCommand())
                {
                    command.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"));
                    command.ExecuteNonQuery();
                }
            }
            return file;
        }

        // Runs code that shows a (modal) message box, closes the box and gives its caption.
        public static string CloseMessageBox(Action action)
        {
            string caption = null;
            using (var timer = new Timer { Interval = 100 })
            {
                timer.Tick += (sender, e) =>
                {
                    var box = Application.OpenForms.Cast<Form>().FirstOrDefault(form => form.Modal);
                    if (box == null)
                        return;
                    timer.Stop();
                    caption = box.Text;
                    box.Close();
                };
                timer.Start();
                action();
            }
            return caption;
        }
    }
}
