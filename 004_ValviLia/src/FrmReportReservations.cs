/*
 * Shows reservation figures for twelve months as a one-row grid and a horizontal bar chart, and
 * can send the same figures to a printable report. On load the form sets default combo selections,
 * fills the branch list and builds the data. The Run button and F7 rebuild the data, Escape closes
 * the form, and F4 or the Print button print. FillData1 asks ClsClasses for one sum per month,
 * using the chosen date range, report type index and branch, and binds the twelve values to the
 * grid; the grid's DataSource is then handed to the chart. The grid's key and edit handlers share
 * three fields that remember which cell is being edited.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Classes;
using System.Drawing.Text;
using BarChart;
using Reports;

namespace ValviLia
{
    /// <summary>
    /// Form with filter controls, a grid, and panel3, into which the constructor docks an
    /// HBarChart.
    /// </summary>
    public class FrmReportReservations : Form
    {
        private System.ComponentModel.IContainer components = null;

        private Panel panel3;
        private DataGridView dataGridView1;
        internal Label label2;
        internal Label label1;
        internal Label label4;
        private ComboBox comboBoxDrawingMode;
        internal Label label5;
        private ComboBox comboBoxValueMode;
        internal ComboBox CmbBranchName;
        internal Label Label8;
        internal ComboBox CmbTypeReport;
        internal Label label6;
        private Button BtnRun;
        internal NullableDateTimePicker1 DTFrom;
        internal NullableDateTimePicker1 DTTo;
        internal Button BtnExit;
        internal Button BtnPrint;
        /// <summary>
        /// Created, docked and styled in the constructor rather than in InitializeComponent.
        /// </summary>
        private HBarChart barChart;

        /// <summary>
        /// Column and row of the cell where editing began, or -1 when none is pending.
        /// CellBeginEdit sets them and KeyUp consumes them.
        /// </summary>
        int nGridLastRow = -1;
        int nGridLastCol = -1;
        /// <summary>
        /// True from CellBeginEdit until the next CellValueChanged, which resets it and clears the
        /// current cell.
        /// </summary>
        bool bEDiting = false;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Text and layout come from resources through ApplyResources. CmbTypeReport gets its 24
        /// entries from resource strings, and its SelectedIndex is passed as the report type, so
        /// the order of those entries decides which sums are requested.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmReportReservations));
            DataGridViewCellStyle dataGridViewCellStyle1 = new DataGridViewCellStyle();
            DataGridViewCellStyle dataGridViewCellStyle2 = new DataGridViewCellStyle();
            DataGridViewCellStyle dataGridViewCellStyle3 = new DataGridViewCellStyle();
            DataGridViewCellStyle dataGridViewCellStyle4 = new DataGridViewCellStyle();
            this.dataGridView1 = new DataGridView();
            this.panel3 = new Panel();
            this.label2 = new Label();
            this.label1 = new Label();
            this.CmbTypeReport = new ComboBox();
            this.label6 = new Label();
            this.label5 = new Label();
            this.comboBoxValueMode = new ComboBox();
            this.label4 = new Label();
            this.comboBoxDrawingMode = new ComboBox();
            this.CmbBranchName = new ComboBox();
            this.Label8 = new Label();
            this.BtnExit = new Button();
            this.BtnRun = new Button();
            this.BtnPrint = new Button();
            this.DTFrom = new NullableDateTimePicker1();
            this.DTTo = new NullableDateTimePicker1();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).BeginInit();
            this.SuspendLayout();
            // 
            // dataGridView1
            // 
            this.dataGridView1.AllowUserToAddRows = false;
            this.dataGridView1.AllowUserToDeleteRows = false;
            resources.ApplyResources(this.dataGridView1, "dataGridView1");
            this.dataGridView1.BackgroundColor = Color.WhiteSmoke;
            this.dataGridView1.BorderStyle = BorderStyle.Fixed3D;
            this.dataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single;
            dataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle1.BackColor = SystemColors.Control;
            dataGridViewCellStyle1.Font = new Font("Times New Roman", 12F, FontStyle.Bold);
            dataGridViewCellStyle1.ForeColor = Color.FromArgb(192, 0, 0);
            dataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = DataGridViewTriState.True;
            this.dataGridView1.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1;
            dataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter;
            dataGridViewCellStyle2.BackColor = SystemColors.Window;
            dataGridViewCellStyle2.Font = new Font("Times New Roman", 10F, FontStyle.Bold);
            dataGridViewCellStyle2.ForeColor = SystemColors.ControlText;
            dataGridViewCellStyle2.SelectionBackColor = SystemColors.Highlight;
            dataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText;
            dataGridViewCellStyle2.WrapMode = DataGridViewTriState.False;
            this.dataGridView1.DefaultCellStyle = dataGridViewCellStyle2;
            this.dataGridView1.EnableHeadersVisualStyles = false;
            this.dataGridView1.GridColor = Color.Gray;
            this.dataGridView1.Name = "dataGridView1";
            this.dataGridView1.ReadOnly = true;
            dataGridViewCellStyle3.Alignment = DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle3.BackColor = SystemColors.Control;
            dataGridViewCellStyle3.Font = new Font("Times New Roman", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = Color.Black;
            dataGridViewCellStyle3.SelectionBackColor = SystemColors.Highlight;
            dataGridViewCellStyle3.SelectionForeColor = SystemColors.HighlightText;
            dataGridViewCellStyle3.WrapMode = DataGridViewTriState.True;
            this.dataGridView1.RowHeadersDefaultCellStyle = dataGridViewCellStyle3;
            this.dataGridView1.RowHeadersVisible = false;
            dataGridViewCellStyle4.Font = new Font("Times New Roman", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle4.ForeColor = Color.FromArgb(0, 0, 192);
            this.dataGridView1.RowsDefaultCellStyle = dataGridViewCellStyle4;
            this.dataGridView1.RowTemplate.Height = 32;
            this.dataGridView1.CellBeginEdit += new DataGridViewCellCancelEventHandler(this.dataGridView1_CellBeginEdit);
            this.dataGridView1.CellValueChanged += new DataGridViewCellEventHandler(this.dataGridView1_CellValueChanged);
            this.dataGridView1.KeyDown += new KeyEventHandler(this.dataGridView1_KeyDown_1);
            this.dataGridView1.KeyUp += new KeyEventHandler(this.dataGridView1_KeyUp);
            // 
            // panel3
            // 
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.BackColor = Color.WhiteSmoke;
            this.panel3.BorderStyle = BorderStyle.FixedSingle;
            this.panel3.Name = "panel3";
            // 
            // label2
            // 
            resources.ApplyResources(this.label2, "label2");
            this.label2.BackColor = Color.LightGray;
            this.label2.BorderStyle = BorderStyle.FixedSingle;
            this.label2.ForeColor = Color.FromArgb(64, 64, 64);
            this.label2.Name = "label2";
            // 
            // label1
            // 
            resources.ApplyResources(this.label1, "label1");
            this.label1.BackColor = Color.LightGray;
            this.label1.BorderStyle = BorderStyle.FixedSingle;
            this.label1.ForeColor = Color.FromArgb(64, 64, 64);
            this.label1.Name = "label1";
            // 
            // CmbTypeReport
            // 
            resources.ApplyResources(this.CmbTypeReport, "CmbTypeReport");
            this.CmbTypeReport.BackColor = Color.WhiteSmoke;
            this.CmbTypeReport.DropDownStyle = ComboBoxStyle.DropDownList;
            this.CmbTypeReport.ForeColor = Color.DarkSlateGray;
            this.CmbTypeReport.FormattingEnabled = true;
            this.CmbTypeReport.Items.AddRange(new object[] {
            resources.GetString("CmbTypeReport.Items"),
            resources.GetString("CmbTypeReport.Items1"),
            resources.GetString("CmbTypeReport.Items2"),
            resources.GetString("CmbTypeReport.Items3"),
            resources.GetString("CmbTypeReport.Items4"),
            resources.GetString("CmbTypeReport.Items5"),
            resources.GetString("CmbTypeReport.Items6"),
            resources.GetString("CmbTypeReport.Items7"),
            resources.GetString("CmbTypeReport.Items8"),
            resources.GetString("CmbTypeReport.Items9"),
            resources.GetString("CmbTypeReport.Items10"),
            resources.GetString("CmbTypeReport.Items11"),
            resources.GetString("CmbTypeReport.Items12"),
            resources.GetString("CmbTypeReport.Items13"),
            resources.GetString("CmbTypeReport.Items14"),
            resources.GetString("CmbTypeReport.Items15"),
            resources.GetString("CmbTypeReport.Items16"),
            resources.GetString("CmbTypeReport.Items17"),
            resources.GetString("CmbTypeReport.Items18"),
            resources.GetString("CmbTypeReport.Items19"),
            resources.GetString("CmbTypeReport.Items20"),
            resources.GetString("CmbTypeReport.Items21"),
            resources.GetString("CmbTypeReport.Items22"),
            resources.GetString("CmbTypeReport.Items23")});
            this.CmbTypeReport.Name = "CmbTypeReport";
            // 
            // label6
            // 
            resources.ApplyResources(this.label6, "label6");
            this.label6.BackColor = Color.LightGray;
            this.label6.BorderStyle = BorderStyle.FixedSingle;
            this.label6.ForeColor = Color.FromArgb(64, 64, 64);
            this.label6.Name = "label6";
            // 
            // label5
            // 
            resources.ApplyResources(this.label5, "label5");
            this.label5.BackColor = Color.LightGray;
            this.label5.BorderStyle = BorderStyle.FixedSingle;
            this.label5.ForeColor = Color.FromArgb(64, 64, 64);
            this.label5.Name = "label5";
            // 
            // comboBoxValueMode
            // 
            resources.ApplyResources(this.comboBoxValueMode, "comboBoxValueMode");
            this.comboBoxValueMode.BackColor = Color.WhiteSmoke;
            this.comboBoxValueMode.DropDownStyle = ComboBoxStyle.DropDownList;
            this.comboBoxValueMode.ForeColor = Color.DarkSlateGray;
            this.comboBoxValueMode.FormattingEnabled = true;
            this.comboBoxValueMode.Items.AddRange(new object[] {
            resources.GetString("comboBoxValueMode.Items"),
            resources.GetString("comboBoxValueMode.Items1")});
            this.comboBoxValueMode.Name = "comboBoxValueMode";
            this.comboBoxValueMode.SelectedIndexChanged += new EventHandler(this.comboBoxValueMode_SelectedIndexChanged);
            // 
            // label4
            // 
            resources.ApplyResources(this.label4, "label4");
            this.label4.BackColor = Color.LightGray;
            this.label4.BorderStyle = BorderStyle.FixedSingle;
            this.label4.ForeColor = Color.FromArgb(64, 64, 64);
            this.label4.Name = "label4";
            // 
            // comboBoxDrawingMode
            // 
            resources.ApplyResources(this.comboBoxDrawingMode, "comboBoxDrawingMode");
            this.comboBoxDrawingMode.BackColor = Color.WhiteSmoke;
            this.comboBoxDrawingMode.DropDownStyle = ComboBoxStyle.DropDownList;
            this.comboBoxDrawingMode.ForeColor = Color.DarkSlateGray;
            this.comboBoxDrawingMode.FormattingEnabled = true;
            this.comboBoxDrawingMode.Items.AddRange(new object[] {
            resources.GetString("comboBoxDrawingMode.Items"),
            resources.GetString("comboBoxDrawingMode.Items1"),
            resources.GetString("comboBoxDrawingMode.Items2")});
            this.comboBoxDrawingMode.Name = "comboBoxDrawingMode";
            this.comboBoxDrawingMode.SelectedIndexChanged += new EventHandler(this.comboBoxDrawingMode_SelectedIndexChanged);
            // 
            // CmbBranchName
            // 
            resources.ApplyResources(this.CmbBranchName, "CmbBranchName");
            this.CmbBranchName.BackColor = Color.WhiteSmoke;
            this.CmbBranchName.DropDownStyle = ComboBoxStyle.DropDownList;
            this.CmbBranchName.ForeColor = Color.DarkSlateGray;
            this.CmbBranchName.FormattingEnabled = true;
            this.CmbBranchName.Name = "CmbBranchName";
            this.CmbBranchName.SelectedIndexChanged += new EventHandler(this.CmbBranchName_SelectedIndexChanged);
            // 
            // Label8
            // 
            resources.ApplyResources(this.Label8, "Label8");
            this.Label8.BackColor = Color.LightGray;
            this.Label8.BorderStyle = BorderStyle.FixedSingle;
            this.Label8.ForeColor = Color.FromArgb(64, 64, 64);
            this.Label8.Name = "Label8";
            // 
            // BtnExit
            // 
            resources.ApplyResources(this.BtnExit, "BtnExit");
            this.BtnExit.BackColor = Color.Transparent;
            this.BtnExit.ForeColor = Color.Black;
            this.BtnExit.Image = global::ValviLia.Properties.Resources.Exit_32x32;
            this.BtnExit.Name = "BtnExit";
            this.BtnExit.UseVisualStyleBackColor = false;
            this.BtnExit.Click += new EventHandler(this.BtnExit_Click);
            // 
            // BtnRun
            // 
            resources.ApplyResources(this.BtnRun, "BtnRun");
            this.BtnRun.ForeColor = Color.Black;
            this.BtnRun.Image = global::ValviLia.Properties.Resources.lens_32x32;
            this.BtnRun.Name = "BtnRun";
            this.BtnRun.UseVisualStyleBackColor = true;
            this.BtnRun.Click += new EventHandler(this.BtnRun_Click);
            // 
            // BtnPrint
            // 
            resources.ApplyResources(this.BtnPrint, "BtnPrint");
            this.BtnPrint.BackColor = Color.Transparent;
            this.BtnPrint.ForeColor = Color.Black;
            this.BtnPrint.Image = global::ValviLia.Properties.Resources.print_32x32;
            this.BtnPrint.Name = "BtnPrint";
            this.BtnPrint.UseVisualStyleBackColor = false;
            this.BtnPrint.Click += new EventHandler(this.BtnPrint_Click);
            // 
            // DTFrom
            // 
            resources.ApplyResources(this.DTFrom, "DTFrom");
            this.DTFrom.BackColor = Color.Transparent;
            this.DTFrom.BorderStyle = BorderStyle.FixedSingle;
            this.DTFrom.Name = "DTFrom";
            this.DTFrom.Value = null;
            // 
            // DTTo
            // 
            resources.ApplyResources(this.DTTo, "DTTo");
            this.DTTo.BackColor = Color.Transparent;
            this.DTTo.BorderStyle = BorderStyle.FixedSingle;
            this.DTTo.Name = "DTTo";
            this.DTTo.Value = null;
            // 
            // FrmReportReservations
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.dataGridView1);
            this.Controls.Add(this.BtnPrint);
            this.Controls.Add(this.BtnExit);
            this.Controls.Add(this.comboBoxValueMode);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.DTTo);
            this.Controls.Add(this.comboBoxDrawingMode);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.DTFrom);
            this.Controls.Add(this.BtnRun);
            this.Controls.Add(this.CmbTypeReport);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.Label8);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.CmbBranchName);
            this.FormBorderStyle = FormBorderStyle.Fixed3D;
            this.Name = "FrmReportReservations";
            this.Load += new EventHandler(this.Form1_Load);
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView1)).EndInit();
            this.ResumeLayout(false);
        }

        /// <summary>
        /// InitializeComponent must run first so panel3 exists before the chart is added to it.
        /// Percent mode matches the index 1 that Form1_Load later selects in comboBoxValueMode.
        /// </summary>
        public FrmReportReservations()
        {
            InitializeComponent();
            barChart = new HBarChart();
            panel3.Controls.Add(barChart);
            barChart.Dock = DockStyle.Fill;

            barChart.Values.Mode = BarChart.CValueProperty.ValueMode.Percent;

            barChart.Border.Width = 10;

            barChart.Shadow.Mode = BarChart.CShadowProperty.Modes.Both;
            barChart.Shadow.WidthInner = 1;
            barChart.Shadow.WidthOuter = 4;
            // Alpha 100 makes the outer shadow semi-transparent black.
            barChart.Shadow.ColorOuter = Color.FromArgb(100, 0, 0, 0);
        }
        private void dataGridView1_CellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            // Validate commits the pending edit before the editing flag is checked.
            this.Validate();
            if (bEDiting)
            {
                bEDiting = false;

                // Clearing CurrentCell moves the grid off the edited cell. KeyUp then puts the
                // selection back at the saved position.
                dataGridView1.CurrentCell = null;
            }
        }
        private void dataGridView1_KeyDown_1(object sender, KeyEventArgs e)
        {
            // Marking the key handled stops Enter from moving to the next row, and
            // BeginEdit(false) opens the current cell without selecting its contents.
            if (e.KeyCode == Keys.Return || e.KeyCode == Keys.Return)
            {
                e.Handled = true;
                dataGridView1.BeginEdit(false);

            }
        }
        private void dataGridView1_KeyUp(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return || e.KeyCode == Keys.Return)
            {
                e.Handled = true;
            }
            // Restores the cell saved by CellBeginEdit after Enter, then resets both fields to -1
            // so this happens only once per edit.
            if (nGridLastRow >= 0 && nGridLastCol >= 0)
            {
                dataGridView1.CurrentCell = dataGridView1[nGridLastCol, nGridLastRow];
                nGridLastCol = -1;
                nGridLastRow = -1;
            }
        }
        private void dataGridView1_CellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            // Reads the position from CurrentCell rather than from the event arguments.
            nGridLastCol = dataGridView1.CurrentCell.ColumnIndex;
            nGridLastRow = dataGridView1.CurrentCell.RowIndex;
            bEDiting = true;
        }

        /// <summary>
        /// The order matters. Setting the combo indexes fires their SelectedIndexChanged handlers,
        /// which redraw the chart. FillComBox must fill the branch list before BtnShow_Click,
        /// because FillData1 calls ToString on CmbBranchName.SelectedValue. AutoScale sizing is
        /// applied only after the data is bound.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            CmbTypeReport.SelectedIndex = 0;
            comboBoxDrawingMode.SelectedIndex = 0;
            comboBoxValueMode.SelectedIndex = 1;

            FillComBox();

            BtnShow_Click(sender, e);
           
            barChart.SizingMode = BarChart.HBarChart.BarSizingMode.AutoScale;
            barChart.RedrawChart();
        }
        /// <summary>
        /// None of these branches returns early, so the key is still passed to the base class. F7
        /// runs the same two steps as BtnShow_Click.
        /// </summary>
        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData == Keys.Escape)
            {
                Close();
            }
            if (keyData == Keys.F7)
            {
                FillData1();
                FillData();
            }
            if (keyData == Keys.F4)
            {
                BtnPrintR();
            }

            return base.ProcessCmdKey(ref msg, keyData);
        }

        /// <summary>
        /// Uses the Arabic-name column when GetLang returns "ar-Sa" and the English-name column
        /// otherwise. All other arguments are the same in both calls.
        /// </summary>
        public void FillComBox()
        {
            ClsClasses clscall = new ClsClasses();
            if (clscall.GetLang() == "ar-Sa")
            {
                clscall.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaName", "BWCode", "BWType", "0", CmbBranchName);
            }
            else
            {
                clscall.FILLCOMBOBOX6("BranchsAndWarehouse", "BWBrWaNameEng", "BWCode", "BWType", "0", CmbBranchName);
            }
           
        }

        /// <summary>
        /// Builds a one-row table with twelve Double columns whose headers are month names. Each
        /// cell holds the sum for one month under the current filters. The table is bound to both
        /// the grid and the chart.
        /// </summary>
        void FillData1()
        {

            ClsClasses clscallfunc = new ClsClasses();
            DataTable dataTable = new DataTable();
            DataRow myRowShop;

            // DoEvents lets the wait form paint before the twelve blocking calls run.
            FrmPleaseWait TESTWAIT = new FrmPleaseWait();
            TESTWAIT.Show();
            Application.DoEvents();

            // A TypeCalendarNo setting of "0" takes the headers from GetMonthGR, and any other
            // value takes them from GetMonthHG. Only the header text differs between the two
            // branches.
            if (clscallfunc.GetEnter2("SettingSystem", "TypeCalendarNo").ToString() == "0")
            {
                // Add Column
                dataTable.Columns.Add(clscallfunc.GetMonthGR("1"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("2"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("3"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("4"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("5"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("6"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("7"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("8"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("9"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("10"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("11"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthGR("12"), typeof(Double));

                myRowShop = dataTable.NewRow();

            }
            else
            {
                // Add Column
                dataTable.Columns.Add(clscallfunc.GetMonthHG("1"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("2"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("3"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("4"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("5"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("6"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("7"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("8"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("9"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("10"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("11"), typeof(Double));
                dataTable.Columns.Add(clscallfunc.GetMonthHG("12"), typeof(Double));

                myRowShop = dataTable.NewRow();
            }


                // Column i receives the sum for month i+1. For example, if the third report type
                // is selected, each call passes "2" as the type argument. The dates are passed as
                // the pickers' Text.
                myRowShop[0] = clscallfunc.SumChartBranches("1", DTFrom.Text, DTTo.Text,CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[1] = clscallfunc.SumChartBranches("2", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[2] = clscallfunc.SumChartBranches("3", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[3] = clscallfunc.SumChartBranches("4", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[4] = clscallfunc.SumChartBranches("5", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[5] = clscallfunc.SumChartBranches("6", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[6] = clscallfunc.SumChartBranches("7", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[7] = clscallfunc.SumChartBranches("8", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[8] = clscallfunc.SumChartBranches("9", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[9] = clscallfunc.SumChartBranches("10", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[10] = clscallfunc.SumChartBranches("11", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());
                myRowShop[11] = clscallfunc.SumChartBranches("12", DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());

                // The table always holds exactly one row, so the chart gets one value per column.
                dataTable.Rows.Add(myRowShop);

                // Set DataSource
                dataGridView1.DataSource = dataTable;

                // Connect chart with dataGrid
                barChart.DataSource = dataGridView1.DataSource;

            clscallfunc.DBOperation();
            TESTWAIT.Close();

            // Relies on the table having exactly twelve columns. Both calendar branches create
            // twelve.
            for (int i = 0; i < 12; i++)
                dataGridView1.Columns[i].Width = 90;

            dataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(11, 67, 123);
            dataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White;

            // The chart caption joins the "Chartby" message and the selected report type's text
            // with " | ".
            barChart.Description.Text = clscallfunc.GetMsg("Chartby") + " | " + CmbTypeReport.Text;
        }

        /// <summary>
        /// Labels the header cell of each real row. An empty GetLang result selects the Arabic
        /// label. Row headers are hidden by InitializeComponent, and any exception here is ignored.
        /// </summary>
        void FillData()
        {
            try
            {
                foreach (DataGridViewRow row in dataGridView1.Rows)
                {
                    if (!row.IsNewRow)
                    {
                        ClsClasses clscall = new ClsClasses();
                        if (clscall.GetLang() == "")
                            row.HeaderCell.Value = "الشهر";
                        else
                            row.HeaderCell.Value = "Mounth";
                    }
                }
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// The selected item is compared to the list entries by reference. Index 0 gives Glass,
        /// index 1 gives Rubber, and any other selection gives Solid.
        /// </summary>
        private void comboBoxDrawingMode_SelectedIndexChanged(object sender, EventArgs e)
        {
            ComboBox cb = (ComboBox)sender;

            if (cb.SelectedItem == comboBoxDrawingMode.Items[0]) barChart.Items.DrawingMode = HBarItems.DrawingModes.Glass;
            else if (cb.SelectedItem == comboBoxDrawingMode.Items[1]) barChart.Items.DrawingMode = HBarItems.DrawingModes.Rubber;
            else barChart.Items.DrawingMode = HBarItems.DrawingModes.Solid;

            barChart.RedrawChart();
        }
        /// <summary>
        /// Index 0 shows raw values (Digit) and index 1 shows percentages.
        /// </summary>
        private void comboBoxValueMode_SelectedIndexChanged(object sender, EventArgs e)
        {
            ComboBox cb = (ComboBox)sender;

            if (cb.SelectedItem == comboBoxValueMode.Items[0])
            {
                barChart.Values.Mode = CValueProperty.ValueMode.Digit;
                barChart.RedrawChart();
            }
            else if (cb.SelectedItem == comboBoxValueMode.Items[1])
            {
                barChart.Values.Mode = CValueProperty.ValueMode.Percent;
                barChart.RedrawChart();
            }
            barChart.RedrawChart();
        }
        private void BtnShow_Click(object sender, EventArgs e)
        {
            FillData1();
            FillData();
        }

        private void BtnRun_Click(object sender, EventArgs e)
        {
            BtnShow_Click(sender, e);
        }

        private void BtnExit_Click(object sender, EventArgs e)
        {
            Close();
        }
        /// <summary>
        /// Makes the same twelve SumChartBranches calls as FillData1, but lays them out as twelve
        /// rows of month name and float value, in a table named ViewMovementsItems. The printed
        /// figures therefore match the grid only if the filters have not changed since the last
        /// run.
        /// </summary>
        void BtnPrintR()
        {
            Classes.ClsClasses clscall = new ClsClasses();
            string lag = clscall.GetEnter2("SettingSystem", "TypeCalendarNo").ToString();
            DataSet dsPrint = new System.Data.DataSet();
            DataTable DtNoteBook = new DataTable("ViewMovementsItems");
            DataRow RRow;

            DtNoteBook.Columns.Add(new DataColumn("ToDate", typeof(string)));
            DtNoteBook.Columns.Add(new DataColumn("NCACIN", typeof(float)));
            for (int i = 1; i <= 12; i++)
            {

                RRow = DtNoteBook.NewRow();

                // The same TypeCalendarNo rule as FillData1 chooses the month-name function.
                if (lag == "0")
                    RRow["ToDate"] = clscall.GetMonthGR((i).ToString());
                else
                    RRow["ToDate"] = clscall.GetMonthHG((i).ToString());

                RRow["NCACIN"] = clscall.SumChartBranches((i).ToString(), DTFrom.Text, DTTo.Text, CmbTypeReport.SelectedIndex.ToString(), CmbBranchName.SelectedValue.ToString());

                DtNoteBook.Rows.Add(RRow);

            }

            dsPrint.Tables.Add(DtNoteBook);


            string RepHeader = clscall.GetMsg("Chartby") + " | " + CmbTypeReport.Text;

            string StrPath = "";
            // The report layout file is expected in the application's startup folder.
            StrPath = Application.StartupPath + "\\" + "MovementMainChart.rpt";

            ClsReport Rep = new ClsReport();



            // The table name passed here matches the name given to DtNoteBook.
            Rep.SetvaluesForReport("", dsPrint, StrPath, "ViewMovementsItems");



            FrmMainReport RFrm = new FrmMainReport();

            #region TitleHeaders

            // An empty GetLang result selects the Arabic title. Both titles append the From and To
            // text as shown in the pickers.
            if (clscall.GetLang() == "")
            {
                RFrm.GetValue("2", RepHeader + " من تاريخ : " + DTFrom.Text + " إلى تاريخ : " + DTTo.Text);
            }
            else
            {
                RFrm.GetValue("2", RepHeader + " From Date : " + DTFrom.Text + " To Date : " + DTTo.Text);
            }
            #endregion

            RFrm.Show();

        }
        /// <summary>
        /// Builds a ten-row table with string columns ToDate and NCACIN, filled with the index and
        /// "item " plus the index. It wraps the table in a DataView, but nothing is stored or
        /// bound.
        /// </summary>
        private void MakeDataTableAndDisplay()
        {
            DataTable dataTable = new DataTable();

            #region ToDate
            DataColumn col = new DataColumn();
            col.DataType = System.Type.GetType("System.String");
            col.ColumnName = "ToDate";
            dataTable.Columns.Add(col);
            #endregion
            #region NCACIN
            col = new DataColumn();
            col.DataType = System.Type.GetType("System.String");
            col.ColumnName = "NCACIN";
            dataTable.Columns.Add(col);

            #endregion

            DataRow row;
            for (int i = 0; i < 10; i++)
            {
                row = dataTable.NewRow();
                row["ToDate"] = i;
                row["NCACIN"] = "item " + i;

                dataTable.Rows.Add(row);
            }

            DataView dataView = new DataView(dataTable);
        }

        /// <summary>
        /// Same path as F4 in ProcessCmdKey.
        /// </summary>
        private void BtnPrint_Click(object sender, EventArgs e)
        {
            BtnPrintR();
        }

        private void CmbBranchName_SelectedIndexChanged(object sender, EventArgs e)
        {

        }

    }
}
