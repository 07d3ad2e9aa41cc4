using System;
using System.Data;

namespace Ch4_3_Tables
{
	/// <summary>
	/// Typed DataSet for the authors, titles and titleauthor tables of Pubs. The tables, keys and
	/// the AuthorsInt and TitlesInt relations are built here because the form binds to them
	/// before any Fill.
	/// </summary>
	public class dsAuthorsTitles : DataSet
	{
		public dsAuthorsTitles () : base("dsAuthorsTitles")
		{
			this.Tables.Add(new authorsDataTable());
			DataTable dtTitles = this.Tables.Add("titles");
			AddColumns(dtTitles, typeof(decimal), "advance", "price");
			AddColumns(dtTitles, typeof(string), "notes", "pub_id", "title", "title_id", "type");
			AddColumns(dtTitles, typeof(DateTime), "pubdate");
			AddColumns(dtTitles, typeof(int), "royalty", "ytd_sales");
			dtTitles.PrimaryKey = new DataColumn[] {dtTitles.Columns["title_id"]};
			DataTable dtTitleAuthor = this.Tables.Add("titleauthor");
			AddColumns(dtTitleAuthor, typeof(string), "au_id", "title_id");
			AddColumns(dtTitleAuthor, typeof(byte), "au_ord");
			AddColumns(dtTitleAuthor, typeof(int), "royaltyper");
			dtTitleAuthor.PrimaryKey = new DataColumn[] {dtTitleAuthor.Columns["au_id"], dtTitleAuthor.Columns["title_id"]};
			//titleauthor is the intersection of authors and titles
			this.Relations.Add("AuthorsInt", this.authors.Columns["au_id"], dtTitleAuthor.Columns["au_id"]);
			this.Relations.Add("TitlesInt", dtTitles.Columns["title_id"], dtTitleAuthor.Columns["title_id"]);
		}

		public authorsDataTable authors {
			get { return (authorsDataTable) this.Tables["authors"]; }
		}

		private static void AddColumns (DataTable dtTable, Type typColumn, params string[] strNames)
		{
			foreach (string strName in strNames) {
				dtTable.Columns.Add(strName, typColumn);
			}
		}

		public class authorsDataTable : DataTable
		{
			public authorsDataTable () : base("authors")
			{
				AddColumns(this, typeof(string), "address", "au_fname", "au_id", "au_lname", "city", "phone", "state", "zip");
				AddColumns(this, typeof(bool), "contract");
				this.PrimaryKey = new DataColumn[] {this.Columns["au_id"]};
			}

			public DataRow FindByau_id (string au_id)
			{
				return this.Rows.Find(au_id);
			}
		}
	}
}
