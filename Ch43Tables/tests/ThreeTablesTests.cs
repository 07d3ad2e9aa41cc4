using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;

// Windows Forms wants one thread: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Ch4_3_Tables.Tests
{
	public class ThreeTablesTests
	{
		[Fact]
		public void ChoosingAnAuthorShowsFirstNameAndTitles ()
		{
			// Data Source=Pubs.mdb is relative to the program's folder.
			Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
			using (frmThreeTables frm = new frmThreeTables()) {
				frm.Show();
				ComboBox cboAuthors = (ComboBox) frm.Controls["cboAuthors"];
				ListBox lstTitles = (ListBox) frm.Controls["lstTitles"];
				cboAuthors.SelectedIndex = cboAuthors.FindStringExact("Pemberton");
				Assert.Equal("Clara", frm.Controls["lblFirst"].Text);
				Assert.Equal(new[] { "Gardening on a Windy Hill", "The Quiet Ledger" }, lstTitles.Items.Cast<string>());
				// An author with no titles leaves the list empty.
				cboAuthors.SelectedIndex = cboAuthors.FindStringExact("Oduya");
				Assert.Equal("Grace", frm.Controls["lblFirst"].Text);
				Assert.Empty(lstTitles.Items);
			}
		}
	}
}
