using System.Windows.Forms;

namespace SeltaLix;

partial class frmMain
{
    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.IContainer components = null;

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    protected override void Dispose(bool disposing)
    {
        if (disposing && (components != null))
        {
            components.Dispose();
        }
        base.Dispose(disposing);
    }

    #region Windows Form Designer generated code

    /// <summary>
    /// Required method for Designer support - do not modify
    /// the contents of this method with the code editor.
    /// </summary>
    private void InitializeComponent()
    {
        this.components = new System.ComponentModel.Container();
        this.menuStrip1 = new System.Windows.Forms.MenuStrip();
        this.mnuLongitude = new System.Windows.Forms.ToolStripMenuItem();
        this.mnuNISTTime = new System.Windows.Forms.ToolStripMenuItem();
        this.mnuAbout = new System.Windows.Forms.ToolStripMenuItem();
        this.tmrClock = new System.Windows.Forms.Timer(this.components);
        this.Label1 = new System.Windows.Forms.Label();
        this.Label2 = new System.Windows.Forms.Label();
        this.Label3 = new System.Windows.Forms.Label();
        this.Label4 = new System.Windows.Forms.Label();
        this.Label5 = new System.Windows.Forms.Label();
        this.Label6 = new System.Windows.Forms.Label();
        this.Label7 = new System.Windows.Forms.Label();
        this.lblUTCDate = new System.Windows.Forms.Label();
        this.lblUTCTime = new System.Windows.Forms.Label();
        this.lblLongitude = new System.Windows.Forms.Label();
        this.lblGMST = new System.Windows.Forms.Label();
        this.lblLMST = new System.Windows.Forms.Label();
        this.lblApparentGMST = new System.Windows.Forms.Label();
        this.lblApparentLMST = new System.Windows.Forms.Label();
        this.menuStrip1.SuspendLayout();
        this.SuspendLayout();
        // 
        // menuStrip1
        // 
        this.menuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
        this.mnuLongitude,
        this.mnuNISTTime,
        this.mnuAbout});
        this.menuStrip1.Location = new System.Drawing.Point(0, 0);
        this.menuStrip1.Name = "menuStrip1";
        this.menuStrip1.Size = new System.Drawing.Size(320, 24);
        this.menuStrip1.TabIndex = 0;
        // 
        // mnuLongitude
        // 
        this.mnuLongitude.Name = "mnuLongitude";
        this.mnuLongitude.Text = "&Longitude...";
        this.mnuLongitude.Click += new System.EventHandler(this.mnuLongitude_Click);
        // 
        // mnuNISTTime
        // 
        this.mnuNISTTime.Name = "mnuNISTTime";
        this.mnuNISTTime.Text = "&NIST time";
        this.mnuNISTTime.Click += new System.EventHandler(this.mnuNISTTime_Click);
        // 
        // mnuAbout
        // 
        this.mnuAbout.Name = "mnuAbout";
        this.mnuAbout.Text = "&About";
        this.mnuAbout.Click += new System.EventHandler(this.mnuAbout_Click);
        // 
        // tmrClock
        // 
        this.tmrClock.Interval = 1000;
        this.tmrClock.Tick += new System.EventHandler(this.tmrClock_Tick);
        // 
        // Label1 to Label7
        // 
        this.Label1.AutoSize = true;
        this.Label1.Location = new System.Drawing.Point(12, 36);
        this.Label1.Name = "Label1";
        this.Label1.Text = "UTC date:";
        this.Label2.AutoSize = true;
        this.Label2.Location = new System.Drawing.Point(12, 60);
        this.Label2.Name = "Label2";
        this.Label2.Text = "UTC time:";
        this.Label3.AutoSize = true;
        this.Label3.Location = new System.Drawing.Point(12, 84);
        this.Label3.Name = "Label3";
        this.Label3.Text = "Longitude:";
        this.Label4.AutoSize = true;
        this.Label4.Location = new System.Drawing.Point(12, 108);
        this.Label4.Name = "Label4";
        this.Label4.Text = "GMST:";
        this.Label5.AutoSize = true;
        this.Label5.Location = new System.Drawing.Point(12, 132);
        this.Label5.Name = "Label5";
        this.Label5.Text = "LMST:";
        this.Label6.AutoSize = true;
        this.Label6.Location = new System.Drawing.Point(12, 156);
        this.Label6.Name = "Label6";
        this.Label6.Text = "Apparent GMST:";
        this.Label7.AutoSize = true;
        this.Label7.Location = new System.Drawing.Point(12, 180);
        this.Label7.Name = "Label7";
        this.Label7.Text = "Apparent LMST:";
        // 
        // lblUTCDate to lblApparentLMST
        // 
        this.lblUTCDate.AutoSize = true;
        this.lblUTCDate.Location = new System.Drawing.Point(130, 36);
        this.lblUTCDate.Name = "lblUTCDate";
        this.lblUTCTime.AutoSize = true;
        this.lblUTCTime.Location = new System.Drawing.Point(130, 60);
        this.lblUTCTime.Name = "lblUTCTime";
        this.lblLongitude.AutoSize = true;
        this.lblLongitude.Location = new System.Drawing.Point(130, 84);
        this.lblLongitude.Name = "lblLongitude";
        this.lblGMST.AutoSize = true;
        this.lblGMST.Location = new System.Drawing.Point(130, 108);
        this.lblGMST.Name = "lblGMST";
        this.lblLMST.AutoSize = true;
        this.lblLMST.Location = new System.Drawing.Point(130, 132);
        this.lblLMST.Name = "lblLMST";
        this.lblApparentGMST.AutoSize = true;
        this.lblApparentGMST.Location = new System.Drawing.Point(130, 156);
        this.lblApparentGMST.Name = "lblApparentGMST";
        this.lblApparentLMST.AutoSize = true;
        this.lblApparentLMST.Location = new System.Drawing.Point(130, 180);
        this.lblApparentLMST.Name = "lblApparentLMST";
        // 
        // frmMain
        // 
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.ClientSize = new System.Drawing.Size(320, 208);
        this.Controls.Add(this.Label1);
        this.Controls.Add(this.Label2);
        this.Controls.Add(this.Label3);
        this.Controls.Add(this.Label4);
        this.Controls.Add(this.Label5);
        this.Controls.Add(this.Label6);
        this.Controls.Add(this.Label7);
        this.Controls.Add(this.lblUTCDate);
        this.Controls.Add(this.lblUTCTime);
        this.Controls.Add(this.lblLongitude);
        this.Controls.Add(this.lblGMST);
        this.Controls.Add(this.lblLMST);
        this.Controls.Add(this.lblApparentGMST);
        this.Controls.Add(this.lblApparentLMST);
        this.Controls.Add(this.menuStrip1);
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
        this.MainMenuStrip = this.menuStrip1;
        this.MaximizeBox = false;
        this.Name = "frmMain";
        this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
        this.Text = "Sidereal Clock";
        this.Load += new System.EventHandler(this.frmMain_Load);
        this.menuStrip1.ResumeLayout(false);
        this.menuStrip1.PerformLayout();
        this.ResumeLayout(false);
        this.PerformLayout();
    }

    #endregion

    private MenuStrip menuStrip1;
    private ToolStripMenuItem mnuLongitude;
    private ToolStripMenuItem mnuNISTTime;
    private ToolStripMenuItem mnuAbout;
    private Timer tmrClock;
    private Label Label1;
    private Label Label2;
    private Label Label3;
    private Label Label4;
    private Label Label5;
    private Label Label6;
    private Label Label7;
    private Label lblUTCDate;
    private Label lblUTCTime;
    private Label lblLongitude;
    private Label lblGMST;
    private Label lblLMST;
    private Label lblApparentGMST;
    private Label lblApparentLMST;
}
