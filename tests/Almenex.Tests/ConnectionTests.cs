using System.IO;
using Xunit;

namespace Almenex.Tests
{
    public class ConnectionTests
    {
        [Fact]
        public void A_connection_made_today_is_refused_after_its_message_and_closes_as_it_is()
        {
            string file = TestDatabase.Create();
            Connection connection = null;

            string caption = TestDatabase.CloseMessageBox(() => connection = new Connection(file));

            Assert.Equal("李明", caption);
            Assert.False(connection.IsOpened);
            Assert.Null(connection.Connect);
            connection.Close();
            File.Delete(file);
        }
    }
}
