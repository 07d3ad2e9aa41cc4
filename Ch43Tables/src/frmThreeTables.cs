/*
 * Shows, for an author picked from a combo box, that author's first name and the titles of each
 * book linked to them. It reads three tables of a Jet database file into one typed dataset.
 * InitializeComponent builds one shared connection, three data adapters (authors, titles,
 * titleauthor), each with select, insert, update and delete commands, and the controls. The Load
 * handler then repoints the connection and fills the dataset in the order titles, titleauthor,
 * authors. The combo box is bound to the authors table, and its SelectedIndexChanged handler walks
 * from the chosen author row through the dataset's relations to title rows. A boolean flag stays
 * false until loading ends, so that handler ignores selection changes caused by binding and
 * filling.
 */
using System;
using System.Data;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Data.OleDb;

namespace Ch4_3_Tables
{
	/// <summary>
	/// Keeps every component in a private field behind an internal virtual property. Only the
	/// cboAuthors setter does more than store the value: it also moves the SelectedIndexChanged
	/// subscription.
	/// </summary>
	public class frmThreeTables : System.Windows.Forms.Form
	{

	#region PropertiesFields

		/// <summary>
		/// All twelve commands are given Connection = conBooks in InitializeComponent. Changing
		/// this one object's ConnectionString before a Fill therefore redirects every adapter at
		/// once, which is what the Load handler relies on.
		/// </summary>
		internal virtual OleDbConnection conBooks {
			get { return _conBooks; }
			// MethodImplOptions.Synchronized on an instance accessor makes the runtime lock on
			// this form instance for the whole setter. The getter has no such attribute and takes
			// no lock; every other setter in this region follows the same pattern.
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _conBooks = value; }
		}
		
		/// <summary>
		/// Reads the authors table. Its table mapping sends the default result name "Table" into
		/// the dataset's authors table, which is the table the combo box is bound to.
		/// </summary>
		internal virtual OleDbDataAdapter daAuthors {
			get { return _daAuthors; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _daAuthors = value; }
		}
		
		/// <summary>
		/// Despite the digit, this is the select command of daTitles. The suffixes pair as 1 with
		/// daAuthors, 2 with daTitles and 3 with daAuthorsTitles, and only the adapter assignments
		/// in InitializeComponent fix that pairing.
		/// </summary>
		internal virtual OleDbCommand OleDbSelectCommand2 {
			get { return _OleDbSelectCommand2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbSelectCommand2 = value; }
		}
		
		/// <summary>
		/// Insert command for daTitles: ten positional parameters bound to the current values of
		/// the titles row.
		/// </summary>
		internal virtual OleDbCommand OleDbInsertCommand2 {
			get { return _OleDbInsertCommand2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbInsertCommand2 = value; }
		}
		
		/// <summary>
		/// Update command for daTitles. Its WHERE clause checks the row's original values, so an
		/// update only lands if the database row still matches what was loaded.
		/// </summary>
		internal virtual OleDbCommand OleDbUpdateCommand2 {
			get { return _OleDbUpdateCommand2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbUpdateCommand2 = value; }
		}
		
		/// <summary>
		/// Delete command for daTitles, using the same original-value matching as its update
		/// command but with no SET parameters.
		/// </summary>
		internal virtual OleDbCommand OleDbDeleteCommand2 {
			get { return _OleDbDeleteCommand2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbDeleteCommand2 = value; }
		}
		
		/// <summary>
		/// Reads the titles table. It is filled first in Load, so title rows are present before any
		/// titleauthor row refers to them.
		/// </summary>
		internal virtual OleDbDataAdapter daTitles {
			get { return _daTitles; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _daTitles = value; }
		}
		
		/// <summary>
		/// Select command of daAuthorsTitles. It reads all four columns of titleauthor, the table
		/// that links author ids to title ids.
		/// </summary>
		internal virtual OleDbCommand OleDbSelectCommand3 {
			get { return _OleDbSelectCommand3; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbSelectCommand3 = value; }
		}
		
		/// <summary>
		/// Insert command for daAuthorsTitles: four positional parameters, one per titleauthor
		/// column.
		/// </summary>
		internal virtual OleDbCommand OleDbInsertCommand3 {
			get { return _OleDbInsertCommand3; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbInsertCommand3 = value; }
		}
		
		/// <summary>
		/// Update command for daAuthorsTitles. Its WHERE clause pins both key columns, au_id and
		/// title_id, plus the two other columns with a null-tolerant test.
		/// </summary>
		internal virtual OleDbCommand OleDbUpdateCommand3 {
			get { return _OleDbUpdateCommand3; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbUpdateCommand3 = value; }
		}
		
		/// <summary>
		/// Delete command for daAuthorsTitles, matching on au_id, title_id and the original au_ord
		/// and royaltyper values.
		/// </summary>
		internal virtual OleDbCommand OleDbDeleteCommand3 {
			get { return _OleDbDeleteCommand3; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbDeleteCommand3 = value; }
		}
		
		/// <summary>
		/// Reads titleauthor. Despite the name, it fills the dataset's titleauthor table, not a
		/// combined authors-and-titles result.
		/// </summary>
		internal virtual OleDbDataAdapter daAuthorsTitles {
			get { return _daAuthorsTitles; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _daAuthorsTitles = value; }
		}
		
		/// <summary>
		/// Select command of daAuthors, reading the nine authors columns with no filter, so every
		/// author appears in the combo box.
		/// </summary>
		internal virtual OleDbCommand OleDbSelectCommand1 {
			get { return _OleDbSelectCommand1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbSelectCommand1 = value; }
		}
		
		/// <summary>
		/// Insert command for daAuthors, with nine parameters in the same column order as its
		/// INSERT column list.
		/// </summary>
		internal virtual OleDbCommand OleDbInsertCommand1 {
			get { return _OleDbInsertCommand1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbInsertCommand1 = value; }
		}
		
		/// <summary>
		/// Update command for daAuthors: nine SET parameters followed by sixteen original-value
		/// parameters for the WHERE clause.
		/// </summary>
		internal virtual OleDbCommand OleDbUpdateCommand1 {
			get { return _OleDbUpdateCommand1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbUpdateCommand1 = value; }
		}
		
		/// <summary>
		/// Delete command for daAuthors: sixteen original-value parameters, the same as the update
		/// command's WHERE part.
		/// </summary>
		internal virtual OleDbCommand OleDbDeleteCommand1 {
			get { return _OleDbDeleteCommand1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _OleDbDeleteCommand1 = value; }
		}
		
		/// <summary>
		/// One typed dataset instance receives the rows of all three adapters. Its relations named
		/// AuthorsInt and TitlesInt are what the selection handler navigates; FindByau_id is also
		/// on this type.
		/// </summary>
		internal virtual dsAuthorsTitles DsAuthorsTitles1 {
			get { return _DsAuthorsTitles1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _DsAuthorsTitles1 = value; }
		}
		
		/// <summary>
		/// The setter moves the SelectedIndexChanged subscription from the old combo box to the new
		/// one. Any replacement control therefore drives the title list without extra wiring.
		/// </summary>
		internal virtual ComboBox cboAuthors {
			get { return _cboAuthors; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				// Unsubscribing first stops a previously assigned combo box from still calling the
				// handler after it has been swapped out.
				if (_cboAuthors != null)
					_cboAuthors.SelectedIndexChanged -= cboAuthors_SelectedIndexChanged;
				_cboAuthors = value;
				// The null check lets the property be cleared without throwing. Assigning the new
				// ComboBox in InitializeComponent is the only place this form's handler gets
				// attached.
				if (_cboAuthors != null)
					_cboAuthors.SelectedIndexChanged += cboAuthors_SelectedIndexChanged;
			}
		}
		
		/// <summary>
		/// Caption for the combo box. Its ampersand mnemonic passes focus on to the combo box, the
		/// next control in tab order.
		/// </summary>
		internal virtual Label Label1 {
			get { return _Label1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _Label1 = value; }
		}
		
		/// <summary>
		/// Not data-bound. The selection handler clears it and adds title strings by hand for each
		/// chosen author.
		/// </summary>
		internal virtual ListBox lstTitles {
			get { return _lstTitles; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lstTitles = value; }
		}
		
		/// <summary>
		/// Caption for the titles list; its mnemonic moves focus to lstTitles, which follows it in
		/// tab order.
		/// </summary>
		internal virtual Label Label2 {
			get { return _Label2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _Label2 = value; }
		}
		
		/// <summary>
		/// Caption beside lblFirst. It has no mnemonic, so it only labels the first-name value.
		/// </summary>
		internal virtual Label Label3 {
			get { return _Label3; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _Label3 = value; }
		}
		
		/// <summary>
		/// Receives the au_fname value of the selected author. It has no text until the first
		/// selection after loading.
		/// </summary>
		internal virtual Label lblFirst {
			get { return _lblFirst; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblFirst = value; }
		}
		
        #endregion

		/// <summary>
		/// Windows Forms requires a single-threaded apartment on the UI thread for COM-based
		/// features such as the clipboard and drag-and-drop.
		/// </summary>
		[STAThread()]
		public static void Main ()
		{
			// Shows the form and runs the message loop until the form closes. Load, and with it
			// the data fill, happens when the form is first shown here.
			Application.Run(new frmThreeTables());
		}
		
		/// <summary>
		/// Setup happens in two stages. Controls and adapters are created here, but no data is read
		/// until the Load event, so a database failure shows up at first display rather than at
		/// construction.
		/// </summary>
		public frmThreeTables()
		{
			// Subscribing before InitializeComponent is harmless, because Load only fires once the
			// form is shown, after the constructor has finished.
			base.Load += frmThreeTables_Load;
			
			// Keeps the selection handler inert while InitializeComponent binds the combo box to
			// the still-empty authors table and while Load fills it. Binding can raise
			// SelectedIndexChanged at times when SelectedValue does not yet hold a usable author
			// id.
			this.mblnLoadList = false;
			//This call is required by the Windows Form Designer.
			InitializeComponent();
		}

		//Form overrides dispose to clean up the component list.
		protected override void Dispose (bool disposing)
		{
			// Managed components are only released on an explicit Dispose, not from a finalizer.
			// Other managed objects may already be finalized on that path.
			if (disposing) {
				// InitializeComponent in this class never assigns components, so this check is
				// what keeps Dispose from throwing a NullReferenceException.
				if (components != null) {
					components.Dispose();
				}
			}
			// The base Form disposes its child controls and window handle; it must run whether or
			// not disposing is true.
			base.Dispose(disposing);
		}

		
		/// <summary>
		/// Tells the debugger to step over this method, so stepping into the constructor does not
		/// walk through hundreds of property assignments.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent ()
		{
			// Every object is created before any property is set, so the later blocks can
			// cross-reference them: adapters take commands, commands take the connection, and the
			// combo box takes the dataset table.
			this.conBooks = new System.Data.OleDb.OleDbConnection();
			this.daAuthors = new System.Data.OleDb.OleDbDataAdapter();
			this.OleDbDeleteCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbInsertCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbSelectCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbUpdateCommand1 = new System.Data.OleDb.OleDbCommand();
			this.OleDbSelectCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbInsertCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbUpdateCommand2 = new System.Data.OleDb.OleDbCommand();
			this.OleDbDeleteCommand2 = new System.Data.OleDb.OleDbCommand();
			this.daTitles = new System.Data.OleDb.OleDbDataAdapter();
			this.OleDbSelectCommand3 = new System.Data.OleDb.OleDbCommand();
			this.OleDbInsertCommand3 = new System.Data.OleDb.OleDbCommand();
			this.OleDbUpdateCommand3 = new System.Data.OleDb.OleDbCommand();
			this.OleDbDeleteCommand3 = new System.Data.OleDb.OleDbCommand();
			this.daAuthorsTitles = new System.Data.OleDb.OleDbDataAdapter();
			// The typed dataset is created here, and its authors table exists from this point.
			// That is why the combo box DataSource can be set below, before any rows are loaded.
			this.DsAuthorsTitles1 = new dsAuthorsTitles();
			this.cboAuthors = new System.Windows.Forms.ComboBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.lstTitles = new System.Windows.Forms.ListBox();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.lblFirst = new System.Windows.Forms.Label();
			((System.ComponentModel.ISupportInitialize)(this.DsAuthorsTitles1)).BeginInit();
			// Suspending layout lets the many Location and Size assignments apply without
			// recalculating the form's layout after each one.
			this.SuspendLayout();
			//
			//conBooks
			//
			this.conBooks.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Databas"
			+ "e Locking Mode=1;Data Source=\"C:\\Documents and Settings\\TALMERIO\\Desktop\\Ch4 3 Tables\\" + "bin\\Pubs.mdb\";Jet OLEDB:Engine Type=5;Provider=\"Microsoft.Jet.OLEDB.4.0\";Jet " + "OLEDB:System database=;Jet OLEDB:SFP=False;persist security info=False;Extende" + "d Properties=;Mode=Share Deny None;Jet OLEDB:Encrypt Database=False;Jet OLEDB:C" + "reate System Database=False;Jet OLEDB:Don\'t Copy Locale on Compact=False;Jet OLEDB" + ":Compact Without Replica Repair=False;User ID=Admin;Jet OLEDB:Global Bulk Transa" + "ctions=1";
			//
			//daAuthors
			//
			this.daAuthors.DeleteCommand = this.OleDbDeleteCommand1;
			// Adapter commands are assigned by reference. A later change to OleDbInsertCommand1's
			// text or parameters affects this adapter too.
			this.daAuthors.InsertCommand = this.OleDbInsertCommand1;
			this.daAuthors.SelectCommand = this.OleDbSelectCommand1;
			// "Table" is the name Fill gives an unnamed result set. Mapping it to "authors" makes
			// the rows land in the typed authors table instead of a new table called Table. Each
			// column mapping is an identity mapping, so a renamed source column would only need
			// its left-hand name changed here.
			this.daAuthors.TableMappings.AddRange(new System.Data.Common.DataTableMapping[] {new System.Data.Common.DataTableMapping("Table", "authors", new System.Data.Common.DataColumnMapping[] {new System.Data.Common.DataColumnMapping("address", "address"), new System.Data.Common.DataColumnMapping("au_fname", "au_fname"), new System.Data.Common.DataColumnMapping("au_id", "au_id"), new System.Data.Common.DataColumnMapping("au_lname", "au_lname"), new System.Data.Common.DataColumnMapping("city", "city"), new System.Data.Common.DataColumnMapping("contract", "contract"), new System.Data.Common.DataColumnMapping("phone", "phone"), new System.Data.Common.DataColumnMapping("state", "state"), new System.Data.Common.DataColumnMapping("zip", "zip")})});
			this.daAuthors.UpdateCommand = this.OleDbUpdateCommand1;
			//
			//OleDbDeleteCommand1
			//
			this.OleDbDeleteCommand1.CommandText = "DELETE FROM authors WHERE (au_id = ?) AND (address = ? OR ? IS NULL AND address" + " IS NULL) AND (au_fname = ? OR ? IS NULL AND au_fname IS NULL) AND (au_lname = ?" + " OR ? IS NULL AND au_lname IS NULL) AND (city = ? OR ? IS NULL AND city IS NULL" + ") AND (contract = ?) AND (phone = ? OR ? IS NULL AND phone IS NULL) AND (state =" + " ? OR ? IS NULL AND state IS NULL) AND (zip = ? OR ? IS NULL AND zip IS NULL)";
			// Delete runs with optimistic concurrency. The row is removed only if every column
			// still equals the value read earlier, so a change made by someone else since the fill
			// makes the delete affect zero rows instead of wiping their edit.
			this.OleDbDeleteCommand1.Connection = this.conBooks;
			// OLE DB binds ? placeholders by position, not by name. This list must follow the
			// order of the question marks in CommandText: au_id first, then each nullable column
			// twice.
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_id", System.Data.OleDb.OleDbType.VarWChar, 11, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_address", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "address", System.Data.DataRowVersion.Original, null));
			// The second copy of each nullable column feeds the "? IS NULL" test. If the original
			// address was null, "address = NULL" is unknown but "NULL IS NULL AND address IS NULL"
			// is true, so the row still matches when the database value is also null.
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_address1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "address", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_fname", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_fname", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_fname1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_fname", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_lname", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_lname", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_lname1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_lname", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_city", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "city", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_city1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "city", System.Data.DataRowVersion.Original, null));
			// contract gets only one parameter because its WHERE test is a plain equality with no
			// IS NULL alternative. Adding a null test would require inserting a second parameter
			// right after this one.
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_contract", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "contract", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_phone", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "phone", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_phone1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "phone", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_state", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "state", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_state1", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "state", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_zip", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "zip", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_zip1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "zip", System.Data.DataRowVersion.Original, null));
			//
			//OleDbInsertCommand1
			//
			this.OleDbInsertCommand1.CommandText = "INSERT INTO authors(address, au_fname, au_id, au_lname, city, contract, phone, " + "state, zip) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)";
			// Insert parameters use the three-argument constructor, which binds to the current row
			// version. New rows have no original version to read.
			this.OleDbInsertCommand1.Connection = this.conBooks;
			// Sizes are maximum character counts for VarWChar; longer values would exceed the
			// declared width. Here address is 40, au_id 11, state 2 and zip 5.
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("address", System.Data.OleDb.OleDbType.VarWChar, 40, "address"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_fname", System.Data.OleDb.OleDbType.VarWChar, 20, "au_fname"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_id", System.Data.OleDb.OleDbType.VarWChar, 11, "au_id"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_lname", System.Data.OleDb.OleDbType.VarWChar, 40, "au_lname"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("city", System.Data.OleDb.OleDbType.VarWChar, 20, "city"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("contract", System.Data.OleDb.OleDbType.Boolean, 2, "contract"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("phone", System.Data.OleDb.OleDbType.VarWChar, 12, "phone"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("state", System.Data.OleDb.OleDbType.VarWChar, 2, "state"));
			this.OleDbInsertCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("zip", System.Data.OleDb.OleDbType.VarWChar, 5, "zip"));
			//
			//OleDbSelectCommand1
			//
			this.OleDbSelectCommand1.CommandText = "SELECT address, au_fname, au_id, au_lname, city, contract, phone, state, zip FR" + "OM authors";
			// The select has no parameters and no WHERE clause, so Fill always loads every author.
			this.OleDbSelectCommand1.Connection = this.conBooks;
			//
			//OleDbUpdateCommand1
			//
			this.OleDbUpdateCommand1.CommandText = "UPDATE authors SET address = ?, au_fname = ?, au_id = ?, au_lname = ?, city = ?" + ", contract = ?, phone = ?, state = ?, zip = ? WHERE (au_id = ?) AND (address =" + " ? OR ? IS NULL AND address IS NULL) AND (au_fname = ? OR ? IS NULL AND au_fna" + "me IS NULL) AND (au_lname = ? OR ? IS NULL AND au_lname IS NULL) AND (city = ? O" + "R ? IS NULL AND city IS NULL) AND (contract = ?) AND (phone = ? OR ? IS NULL AND" + " phone IS NULL) AND (state = ? OR ? IS NULL AND state IS NULL) AND (zip = ? OR ?" + " IS NULL AND zip IS NULL)";
			// Update combines nine SET placeholders with sixteen WHERE placeholders, twenty-five
			// in all. Parameters 1 to 9 carry current values and 10 to 25 carry original values,
			// in exactly the order the question marks appear.
			this.OleDbUpdateCommand1.Connection = this.conBooks;
			// SET parameters bind to the current version of the row, so they carry the edited
			// values.
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("address", System.Data.OleDb.OleDbType.VarWChar, 40, "address"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_fname", System.Data.OleDb.OleDbType.VarWChar, 20, "au_fname"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_id", System.Data.OleDb.OleDbType.VarWChar, 11, "au_id"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_lname", System.Data.OleDb.OleDbType.VarWChar, 40, "au_lname"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("city", System.Data.OleDb.OleDbType.VarWChar, 20, "city"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("contract", System.Data.OleDb.OleDbType.Boolean, 2, "contract"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("phone", System.Data.OleDb.OleDbType.VarWChar, 12, "phone"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("state", System.Data.OleDb.OleDbType.VarWChar, 2, "state"));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("zip", System.Data.OleDb.OleDbType.VarWChar, 5, "zip"));
			// From here on, parameters bind to DataRowVersion.Original. Even after au_id itself is
			// edited, the WHERE clause still finds the row under its old key.
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_id", System.Data.OleDb.OleDbType.VarWChar, 11, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_address", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "address", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_address1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "address", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_fname", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_fname", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_fname1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_fname", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_lname", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_lname", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_lname1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_lname", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_city", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "city", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_city1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "city", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_contract", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "contract", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_phone", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "phone", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_phone1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "phone", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_state", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "state", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_state1", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "state", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_zip", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "zip", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand1.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_zip1", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "zip", System.Data.DataRowVersion.Original, null));
			//
			//OleDbSelectCommand2
			//
			this.OleDbSelectCommand2.CommandText = "SELECT advance, notes, price, pub_id, pubdate, royalty, title, title_id, type, " + "ytd_sales FROM titles";
			// Titles select reads ten columns, including title, the only column the selection
			// handler later displays.
			this.OleDbSelectCommand2.Connection = this.conBooks;
			//
			//OleDbInsertCommand2
			//
			this.OleDbInsertCommand2.CommandText = "INSERT INTO titles(advance, notes, price, pub_id, pubdate, royalty, title, titl" + "e_id, type, ytd_sales) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)";
			this.OleDbInsertCommand2.Connection = this.conBooks;
			// Size 0 is used for fixed-width types such as Currency, Date and Integer, where the
			// provider knows the width from the type.
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("advance", System.Data.OleDb.OleDbType.Currency, 0, "advance"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("notes", System.Data.OleDb.OleDbType.VarWChar, 200, "notes"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("price", System.Data.OleDb.OleDbType.Currency, 0, "price"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("pub_id", System.Data.OleDb.OleDbType.VarWChar, 4, "pub_id"));
			// pubdate is sent as an OLE DB Date, so the column must hold DateTime values or
			// DBNull.
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("pubdate", System.Data.OleDb.OleDbType.Date, 0, "pubdate"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("royalty", System.Data.OleDb.OleDbType.Integer, 0, "royalty"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("title", System.Data.OleDb.OleDbType.VarWChar, 80, "title"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("title_id", System.Data.OleDb.OleDbType.VarWChar, 6, "title_id"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("type", System.Data.OleDb.OleDbType.VarWChar, 12, "type"));
			this.OleDbInsertCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("ytd_sales", System.Data.OleDb.OleDbType.Integer, 0, "ytd_sales"));
			//
			//OleDbUpdateCommand2
			//
			this.OleDbUpdateCommand2.CommandText = "UPDATE titles SET advance = ?, notes = ?, price = ?, pub_id = ?, pubdate = ?, r" + "oyalty = ?, title = ?, title_id = ?, type = ?, ytd_sales = ? WHERE (title_id =" + " ?) AND (advance = ? OR ? IS NULL AND advance IS NULL) AND (notes = ? OR ? IS NU" + "LL AND notes IS NULL) AND (price = ? OR ? IS NULL AND price IS NULL) AND (pub_id" + " = ? OR ? IS NULL AND pub_id IS NULL) AND (pubdate = ? OR ? IS NULL AND pubdate " + "IS NULL) AND (royalty = ? OR ? IS NULL AND royalty IS NULL) AND (title = ? OR ? " + "IS NULL AND title IS NULL) AND (type = ? OR ? IS NULL AND type IS NULL) AND (yt" + "d_sales = ? OR ? IS NULL AND ytd_sales IS NULL)";
			// Update on titles uses 10 SET placeholders and 19 WHERE placeholders: title_id once,
			// then two for each of the other nine columns, giving 29 in total. Every column except
			// title_id is treated as nullable in the concurrency test.
			this.OleDbUpdateCommand2.Connection = this.conBooks;
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("advance", System.Data.OleDb.OleDbType.Currency, 0, "advance"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("notes", System.Data.OleDb.OleDbType.VarWChar, 200, "notes"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("price", System.Data.OleDb.OleDbType.Currency, 0, "price"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("pub_id", System.Data.OleDb.OleDbType.VarWChar, 4, "pub_id"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("pubdate", System.Data.OleDb.OleDbType.Date, 0, "pubdate"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("royalty", System.Data.OleDb.OleDbType.Integer, 0, "royalty"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("title", System.Data.OleDb.OleDbType.VarWChar, 80, "title"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("title_id", System.Data.OleDb.OleDbType.VarWChar, 6, "title_id"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("type", System.Data.OleDb.OleDbType.VarWChar, 12, "type"));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("ytd_sales", System.Data.OleDb.OleDbType.Integer, 0, "ytd_sales"));
			// Original key first, matching the "(title_id = ?)" that opens the WHERE clause.
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title_id", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_advance", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "advance", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_advance1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "advance", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_notes", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "notes", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_notes1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "notes", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "price", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_price1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "price", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pub_id", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pub_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pub_id1", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pub_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pubdate", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pubdate", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pubdate1", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pubdate", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royalty", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royalty", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royalty1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royalty", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_type", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "type", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_type1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "type", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_ytd_sales", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "ytd_sales", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_ytd_sales1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "ytd_sales", System.Data.DataRowVersion.Original, null));
			//
			//OleDbDeleteCommand2
			//
			this.OleDbDeleteCommand2.CommandText = "DELETE FROM titles WHERE (title_id = ?) AND (advance = ? OR ? IS NULL AND advanc" + "e IS NULL) AND (notes = ? OR ? IS NULL AND notes IS NULL) AND (price = ? OR ? IS " + "NULL AND price IS NULL) AND (pub_id = ? OR ? IS NULL AND pub_id IS NULL) AND (pu" + "bdate = ? OR ? IS NULL AND pubdate IS NULL) AND (royalty = ? OR ? IS NULL AND roy" + "alty IS NULL) AND (title = ? OR ? IS NULL AND title IS NULL) AND (type = ? OR ? I" + "S NULL AND type IS NULL) AND (ytd_sales = ? OR ? IS NULL AND ytd_sales IS NULL)";
			// Delete on titles takes the nineteen original-value parameters in the same order as
			// the update command's WHERE section.
			this.OleDbDeleteCommand2.Connection = this.conBooks;
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title_id", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_advance", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "advance", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_advance1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "advance", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_notes", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "notes", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_notes1", System.Data.OleDb.OleDbType.VarWChar, 200, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "notes", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_price", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "price", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_price1", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "price", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pub_id", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pub_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pub_id1", System.Data.OleDb.OleDbType.VarWChar, 4, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pub_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pubdate", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pubdate", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_pubdate1", System.Data.OleDb.OleDbType.Date, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "pubdate", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royalty", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royalty", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royalty1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royalty", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title1", System.Data.OleDb.OleDbType.VarWChar, 80, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_type", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "type", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_type1", System.Data.OleDb.OleDbType.VarWChar, 12, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "type", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_ytd_sales", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "ytd_sales", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand2.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_ytd_sales1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "ytd_sales", System.Data.DataRowVersion.Original, null));
			//
			//daTitles
			//
			this.daTitles.DeleteCommand = this.OleDbDeleteCommand2;
			this.daTitles.InsertCommand = this.OleDbInsertCommand2;
			this.daTitles.SelectCommand = this.OleDbSelectCommand2;
			// Maps the unnamed result set to the typed titles table. Without this, Fill would
			// create a separate table named Table and the TitlesInt relation would find no rows.
			this.daTitles.TableMappings.AddRange(new System.Data.Common.DataTableMapping[] {new System.Data.Common.DataTableMapping("Table", "titles", new System.Data.Common.DataColumnMapping[] {new System.Data.Common.DataColumnMapping("advance", "advance"), new System.Data.Common.DataColumnMapping("notes", "notes"), new System.Data.Common.DataColumnMapping("price", "price"), new System.Data.Common.DataColumnMapping("pub_id", "pub_id"), new System.Data.Common.DataColumnMapping("pubdate", "pubdate"), new System.Data.Common.DataColumnMapping("royalty", "royalty"), new System.Data.Common.DataColumnMapping("title", "title"), new System.Data.Common.DataColumnMapping("title_id", "title_id"), new System.Data.Common.DataColumnMapping("type", "type"), new System.Data.Common.DataColumnMapping("ytd_sales", "ytd_sales")})});
			this.daTitles.UpdateCommand = this.OleDbUpdateCommand2;
			//
			//OleDbSelectCommand3
			//
			this.OleDbSelectCommand3.CommandText = "SELECT au_id, au_ord, royaltyper, title_id FROM titleauthor";
			// Reads every author-title link. Each titleauthor row ties one au_id to one title_id,
			// which is how an author reaches several titles.
			this.OleDbSelectCommand3.Connection = this.conBooks;
			//
			//OleDbInsertCommand3
			//
			this.OleDbInsertCommand3.CommandText = "INSERT INTO titleauthor(au_id, au_ord, royaltyper, title_id) VALUES (?, ?, ?, ?" + ")";
			this.OleDbInsertCommand3.Connection = this.conBooks;
			this.OleDbInsertCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_id", System.Data.OleDb.OleDbType.VarWChar, 11, "au_id"));
			// au_ord is a TinyInt, a single byte, so values outside 0 to 255 cannot be sent.
			this.OleDbInsertCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_ord", System.Data.OleDb.OleDbType.TinyInt, 0, "au_ord"));
			this.OleDbInsertCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("royaltyper", System.Data.OleDb.OleDbType.Integer, 0, "royaltyper"));
			this.OleDbInsertCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("title_id", System.Data.OleDb.OleDbType.VarWChar, 6, "title_id"));
			//
			//OleDbUpdateCommand3
			//
			this.OleDbUpdateCommand3.CommandText = "UPDATE titleauthor SET au_id = ?, au_ord = ?, royaltyper = ?, title_id = ? WHER" + "E (au_id = ?) AND (title_id = ?) AND (au_ord = ? OR ? IS NULL AND au_ord IS NULL" + ") AND (royaltyper = ? OR ? IS NULL AND royaltyper IS NULL)";
			// Both au_id and title_id are matched with plain equality because together they
			// identify the link row. Only au_ord and royaltyper get the two-placeholder null test,
			// giving 4 SET plus 6 WHERE placeholders.
			this.OleDbUpdateCommand3.Connection = this.conBooks;
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_id", System.Data.OleDb.OleDbType.VarWChar, 11, "au_id"));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("au_ord", System.Data.OleDb.OleDbType.TinyInt, 0, "au_ord"));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("royaltyper", System.Data.OleDb.OleDbType.Integer, 0, "royaltyper"));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("title_id", System.Data.OleDb.OleDbType.VarWChar, 6, "title_id"));
			// Original au_id and title_id come first, in the order of "(au_id = ?) AND (title_id =
			// ?)" in the WHERE clause.
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_id", System.Data.OleDb.OleDbType.VarWChar, 11, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title_id", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title_id", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_ord", System.Data.OleDb.OleDbType.TinyInt, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_ord", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_ord1", System.Data.OleDb.OleDbType.TinyInt, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_ord", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royaltyper", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royaltyper", System.Data.DataRowVersion.Original, null));
			this.OleDbUpdateCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royaltyper1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royaltyper", System.Data.DataRowVersion.Original, null));
			//
			//OleDbDeleteCommand3
			//
			this.OleDbDeleteCommand3.CommandText = "DELETE FROM titleauthor WHERE (au_id = ?) AND (title_id = ?) AND (au_ord = ? OR" + " ? IS NULL AND au_ord IS NULL) AND (royaltyper = ? OR ? IS NULL AND royaltyper IS" + " NULL)";
			// Delete on titleauthor takes the same six original-value parameters in the same order
			// as the update command's WHERE part.
			this.OleDbDeleteCommand3.Connection = this.conBooks;
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_id", System.Data.OleDb.OleDbType.VarWChar, 11, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_title_id", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "title_id", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_ord", System.Data.OleDb.OleDbType.TinyInt, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_ord", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_au_ord1", System.Data.OleDb.OleDbType.TinyInt, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "au_ord", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royaltyper", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royaltyper", System.Data.DataRowVersion.Original, null));
			this.OleDbDeleteCommand3.Parameters.Add(new System.Data.OleDb.OleDbParameter("Original_royaltyper1", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "royaltyper", System.Data.DataRowVersion.Original, null));
			//
			//daAuthorsTitles
			//
			this.daAuthorsTitles.DeleteCommand = this.OleDbDeleteCommand3;
			this.daAuthorsTitles.InsertCommand = this.OleDbInsertCommand3;
			this.daAuthorsTitles.SelectCommand = this.OleDbSelectCommand3;
			// Maps the unnamed result set to the typed titleauthor table, the child side that
			// GetChildRows("AuthorsInt") reads in the selection handler.
			this.daAuthorsTitles.TableMappings.AddRange(new System.Data.Common.DataTableMapping[] {new System.Data.Common.DataTableMapping("Table", "titleauthor", new System.Data.Common.DataColumnMapping[] {new System.Data.Common.DataColumnMapping("au_id", "au_id"), new System.Data.Common.DataColumnMapping("au_ord", "au_ord"), new System.Data.Common.DataColumnMapping("royaltyper", "royaltyper"), new System.Data.Common.DataColumnMapping("title_id", "title_id")})});
			this.daAuthorsTitles.UpdateCommand = this.OleDbUpdateCommand3;
			//
			//DsAuthorsTitles1
			//
			this.DsAuthorsTitles1.DataSetName = "dsAuthorsTitles";
			// Locale governs string comparison and sorting inside the dataset, so lookups and
			// sorts behave the same regardless of the machine's regional settings.
			this.DsAuthorsTitles1.Locale = new System.Globalization.CultureInfo("en-US");
			//
			//cboAuthors
			//
			this.cboAuthors.DataSource = this.DsAuthorsTitles1.authors;
			// DisplayMember shows au_lname in the list. Two authors with the same last name
			// therefore look identical in the combo box even though their au_id values differ.
			this.cboAuthors.DisplayMember = "au_lname";
			this.cboAuthors.Location = new System.Drawing.Point(128, 16);
			this.cboAuthors.Name = "cboAuthors";
			this.cboAuthors.Size = new System.Drawing.Size(121, 21);
			this.cboAuthors.TabIndex = 1;
			// ValueMember makes SelectedValue return the au_id of the chosen row. The selection
			// handler casts it to string and passes it to FindByau_id, so this column and that
			// lookup must stay in step.
			this.cboAuthors.ValueMember = "au_id";
			//
			//Label1
			//
			this.Label1.Location = new System.Drawing.Point(16, 18);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(104, 16);
			this.Label1.TabIndex = 0;
			// The ampersand underlines "l" and gives the label an Alt+L mnemonic. Because Label1
			// has TabIndex 0 and cboAuthors TabIndex 1, pressing it moves focus to the combo box.
			this.Label1.Text = "Authors &last name:";
			//
			//lstTitles
			//
			this.lstTitles.Location = new System.Drawing.Point(88, 80);
			this.lstTitles.Name = "lstTitles";
			this.lstTitles.Size = new System.Drawing.Size(192, 134);
			// TabIndex 3 places the list right after Label2 (TabIndex 2), so the &Titles mnemonic
			// lands here.
			this.lstTitles.TabIndex = 3;
			//
			//Label2
			//
			this.Label2.Location = new System.Drawing.Point(16, 80);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(64, 16);
			this.Label2.TabIndex = 2;
			// Alt+T focuses lstTitles, the control that follows this label in tab order.
			this.Label2.Text = "&Titles:";
			//
			//Label3
			//
			this.Label3.Location = new System.Drawing.Point(16, 48);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(104, 16);
			this.Label3.TabIndex = 4;
			// Labels never take focus, so their TabIndex values 4 and 5 only matter for mnemonic
			// routing, and this label has none.
			this.Label3.Text = "Authors first name:";
			//
			//lblFirst
			//
			this.lblFirst.Location = new System.Drawing.Point(128, 48);
			this.lblFirst.Name = "lblFirst";
			this.lblFirst.Size = new System.Drawing.Size(100, 16);
			// No Text is assigned, so the label stays blank until the selection handler writes a
			// first name.
			this.lblFirst.TabIndex = 5;
			//
			//frmThreeTables
			//
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(292, 266);
			// Each control added here becomes a child of the form and is disposed with it by
			// base.Dispose.
			this.Controls.Add(this.lblFirst);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.lstTitles);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.cboAuthors);
			this.Name = "frmThreeTables";
			this.Text = "Authors and Titles";
			((System.ComponentModel.ISupportInitialize)(this.DsAuthorsTitles1)).EndInit();
			// Passing false resumes layout without forcing an immediate pass; the form lays itself
			// out when it is first shown.
			this.ResumeLayout(false);

		}
		

		/// <summary>
		/// Runs once when the form is first shown. It repoints the connection, fills the three
		/// tables, then clears the selection and enables the selection handler, in that order.
		/// </summary>
		private void frmThreeTables_Load (object sender, System.EventArgs e)
		{
			//Fill controls with data
			conBooks.ConnectionString = "Provider=Microsoft.jet.OLEDB.4.0;Data Source=Pubs.mdb";
			// Fill adds titleauthor rows before the authors rows they refer to exist. Turning
			// constraint checking off keeps any foreign-key or uniqueness rules the typed dataset
			// defines from rejecting those rows mid-load.
			this.DsAuthorsTitles1.EnforceConstraints = false;
			// Each Fill opens the closed connection, runs its select, and closes it again. Every
			// call picks up the ConnectionString just assigned, because the adapters share
			// conBooks.
			this.daTitles.Fill(this.DsAuthorsTitles1);
			// Each adapter's table mapping decides which typed table receives its rows. Passing
			// the whole dataset is enough, and the three calls can't collide.
			this.daAuthorsTitles.Fill(this.DsAuthorsTitles1);
			// Authors are filled last, so the bound combo box receives its items after the related
			// tables are complete. The SelectedIndex = -1 that follows clears any auto-selection
			// made as rows arrived, and it runs while the flag is still false, so the handler
			// ignores it.
			this.daAuthors.Fill(this.DsAuthorsTitles1);
			//Ready combobox for user selecting
			this.cboAuthors.SelectedIndex = -1;
			// From here on, every selection change runs the handler. The first real one happens
			// when the user picks an author, at which point SelectedValue holds an au_id.
			this.mblnLoadList = true;
		}
		
		// Method that is run when the user changes the author with the combo box.
		private void cboAuthors_SelectedIndexChanged (object sender, System.EventArgs e)
		{
			//Run if mblnLoadList is set to True
			if (this.mblnLoadList) {
				//Clear list
				this.lstTitles.Items.Clear();
				//Find selected author
				DataRow drAuthor = this.DsAuthorsTitles1.authors.FindByau_id((string) this.cboAuthors.SelectedValue);
				// Change lblFirst to the correct Author's first name
				this.lblFirst.Text = (string) drAuthor["au_fname"];
				//Load titles list box for each title the author has
				DataRow[] rwaTitles = drAuthor.GetChildRows("AuthorsInt");
				// Clears the list, looks up the author row by the au_id from SelectedValue, and
				// shows that row's au_fname. It then follows AuthorsInt to the author's child rows
				// and, for each, climbs TitlesInt to its parent row and adds its title. For
				// example, an author with two link rows gets two titles, in the order GetChildRows
				// returns them.
				foreach (DataRow rwTitle in rwaTitles) {
					//Add title to the Titles List Box
					this.lstTitles.Items.Add((string) rwTitle.GetParentRow("TitlesInt")["title"]);
				}
			}
		}
		
		#region Fields

	/// <summary>
	/// Backing field for conBooks. Every command holds a reference to this one connection object.
	/// </summary>
	private OleDbConnection _conBooks;
	
	/// <summary>
	/// Backing fields are listed in no particular order. Each is reached through the matching
	/// property in the region above, and InitializeComponent only ever assigns them through those
	/// properties.
	/// </summary>
	private OleDbCommand _OleDbDeleteCommand2;
	
	private OleDbCommand _OleDbSelectCommand2;
	
	private OleDbCommand _OleDbUpdateCommand1;
	
	private OleDbCommand _OleDbInsertCommand2;
	
	private OleDbCommand _OleDbUpdateCommand2;
	
	/// <summary>
	/// Reads the titles table and is filled first in the Load handler.
	/// </summary>
	private OleDbDataAdapter _daTitles;
	
	private OleDbCommand _OleDbSelectCommand3;
	
	private OleDbCommand _OleDbInsertCommand3;
	/// <summary>
	/// Belongs to daAuthors despite sitting among the 2 and 3 commands; the suffix, not the
	/// position in this list, links a command to its adapter.
	/// </summary>
	private OleDbCommand _OleDbInsertCommand1;
	private OleDbCommand _OleDbUpdateCommand3;
	/// <summary>
	/// Written only by the selection handler, which sets its Text to the chosen author's first
	/// name.
	/// </summary>
	private Label _lblFirst;
	
	private Label _Label3;
	
	private OleDbCommand _OleDbDeleteCommand3;
	
	private Label _Label2;
	
	/// <summary>
	/// Holds the title strings for the current author; the handler empties it before each refill.
	/// </summary>
	private ListBox _lstTitles;
	
	private Label _Label1;
	
	private OleDbCommand _OleDbDeleteCommand1;
	
	/// <summary>
	/// Assign through the cboAuthors property, not this field, so that the SelectedIndexChanged
	/// subscription follows the control.
	/// </summary>
	private ComboBox _cboAuthors;
	private OleDbDataAdapter _daAuthorsTitles;
	private OleDbDataAdapter _daAuthors;
    /// <summary>
    /// One dataset instance shared by all three Fill calls and by the combo box binding.
    /// </summary>
    private dsAuthorsTitles _DsAuthorsTitles1;
	private OleDbCommand _OleDbSelectCommand1;
		
	/// <summary>
	/// Standard designer container for non-visual components. Nothing in this class adds to it, so
	/// Dispose finds it null.
	/// </summary>
	private System.ComponentModel.IContainer components;
	
	/// <summary>
	/// False from the constructor until the end of Load, then true. Its only reader is the
	/// selection handler, which does nothing while it is false.
	/// </summary>
	private bool mblnLoadList;
		
	#endregion
	}
}
