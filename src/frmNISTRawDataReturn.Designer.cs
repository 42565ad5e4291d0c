using Microsoft.VisualBasic.CompilerServices;
namespace SeltaLix
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class frmNISTRawDataReturn : System.Windows.Forms.Form
    {
        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.txtNISTResponseRaw = new System.Windows.Forms.TextBox();
            this.txtNISTResponseRaw.TextChanged += new System.EventHandler(TxtNISTResponseRaw_TextChanged);
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Label8 = new System.Windows.Forms.Label();
            this.txtFormattedNISTUTCConfirmation = new System.Windows.Forms.TextBox();
            this.Label7 = new System.Windows.Forms.Label();
            this.txtFormattedNISTNetworkMs = new System.Windows.Forms.TextBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.txtFormattedNISTServerOK = new System.Windows.Forms.TextBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.txtFormattedNISTLeapSecond = new System.Windows.Forms.TextBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.txtFormattedNISTDS = new System.Windows.Forms.TextBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.txtFormattedNISTJD = new System.Windows.Forms.TextBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.txtFormattedNISTDateTime = new System.Windows.Forms.TextBox();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // txtNISTResponseRaw
            // 
            this.txtNISTResponseRaw.Location = new System.Drawing.Point(11, 23);
            this.txtNISTResponseRaw.Margin = new System.Windows.Forms.Padding(5);
            this.txtNISTResponseRaw.Name = "txtNISTResponseRaw";
            this.txtNISTResponseRaw.ReadOnly = true;
            this.txtNISTResponseRaw.Size = new System.Drawing.Size(483, 22);
            this.txtNISTResponseRaw.TabIndex = 0;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.Label8);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTUTCConfirmation);
            this.GroupBox1.Controls.Add(this.Label7);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTNetworkMs);
            this.GroupBox1.Controls.Add(this.Label6);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTServerOK);
            this.GroupBox1.Controls.Add(this.Label5);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTLeapSecond);
            this.GroupBox1.Controls.Add(this.Label4);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTDS);
            this.GroupBox1.Controls.Add(this.Label3);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTJD);
            this.GroupBox1.Controls.Add(this.Label2);
            this.GroupBox1.Controls.Add(this.txtFormattedNISTDateTime);
            this.GroupBox1.Controls.Add(this.txtNISTResponseRaw);
            this.GroupBox1.Location = new System.Drawing.Point(12, 3);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(507, 257);
            this.GroupBox1.TabIndex = 5;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Response from last NIST service call";
            // 
            // Label8
            // 
            this.Label8.AutoSize = true;
            this.Label8.Location = new System.Drawing.Point(8, 223);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(149, 16);
            this.Label8.TabIndex = 30;
            this.Label8.Text = "NIST UTC Confirmation:";
            // 
            // txtFormattedNISTUTCConfirmation
            // 
            this.txtFormattedNISTUTCConfirmation.Location = new System.Drawing.Point(196, 220);
            this.txtFormattedNISTUTCConfirmation.Name = "txtFormattedNISTUTCConfirmation";
            this.txtFormattedNISTUTCConfirmation.ReadOnly = true;
            this.txtFormattedNISTUTCConfirmation.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTUTCConfirmation.TabIndex = 7;
            // 
            // Label7
            // 
            this.Label7.AutoSize = true;
            this.Label7.Location = new System.Drawing.Point(8, 195);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(176, 16);
            this.Label7.TabIndex = 28;
            this.Label7.Text = "Network compensation (ms):";
            // 
            // txtFormattedNISTNetworkMs
            // 
            this.txtFormattedNISTNetworkMs.Location = new System.Drawing.Point(196, 192);
            this.txtFormattedNISTNetworkMs.Name = "txtFormattedNISTNetworkMs";
            this.txtFormattedNISTNetworkMs.ReadOnly = true;
            this.txtFormattedNISTNetworkMs.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTNetworkMs.TabIndex = 6;
            // 
            // Label6
            // 
            this.Label6.AutoSize = true;
            this.Label6.Location = new System.Drawing.Point(8, 167);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(75, 16);
            this.Label6.TabIndex = 26;
            this.Label6.Text = "Server OK?";
            // 
            // txtFormattedNISTServerOK
            // 
            this.txtFormattedNISTServerOK.Location = new System.Drawing.Point(196, 164);
            this.txtFormattedNISTServerOK.Name = "txtFormattedNISTServerOK";
            this.txtFormattedNISTServerOK.ReadOnly = true;
            this.txtFormattedNISTServerOK.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTServerOK.TabIndex = 5;
            // 
            // Label5
            // 
            this.Label5.AutoSize = true;
            this.Label5.Location = new System.Drawing.Point(8, 139);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(157, 16);
            this.Label5.TabIndex = 24;
            this.Label5.Text = "Leap Second this Month?";
            // 
            // txtFormattedNISTLeapSecond
            // 
            this.txtFormattedNISTLeapSecond.Location = new System.Drawing.Point(196, 136);
            this.txtFormattedNISTLeapSecond.Name = "txtFormattedNISTLeapSecond";
            this.txtFormattedNISTLeapSecond.ReadOnly = true;
            this.txtFormattedNISTLeapSecond.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTLeapSecond.TabIndex = 4;
            // 
            // Label4
            // 
            this.Label4.AutoSize = true;
            this.Label4.Location = new System.Drawing.Point(8, 111);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(127, 16);
            this.Label4.TabIndex = 22;
            this.Label4.Text = "USA on ST or DST?";
            // 
            // txtFormattedNISTDS
            // 
            this.txtFormattedNISTDS.Location = new System.Drawing.Point(196, 108);
            this.txtFormattedNISTDS.Name = "txtFormattedNISTDS";
            this.txtFormattedNISTDS.ReadOnly = true;
            this.txtFormattedNISTDS.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTDS.TabIndex = 3;
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Location = new System.Drawing.Point(8, 55);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(132, 16);
            this.Label3.TabIndex = 20;
            this.Label3.Text = "Modified Julian Date:";
            // 
            // txtFormattedNISTJD
            // 
            this.txtFormattedNISTJD.Location = new System.Drawing.Point(196, 52);
            this.txtFormattedNISTJD.Name = "txtFormattedNISTJD";
            this.txtFormattedNISTJD.ReadOnly = true;
            this.txtFormattedNISTJD.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTJD.TabIndex = 1;
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Location = new System.Drawing.Point(8, 83);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(124, 16);
            this.Label2.TabIndex = 18;
            this.Label2.Text = "Date && Time (UTC):";
            // 
            // txtFormattedNISTDateTime
            // 
            this.txtFormattedNISTDateTime.Location = new System.Drawing.Point(196, 80);
            this.txtFormattedNISTDateTime.Name = "txtFormattedNISTDateTime";
            this.txtFormattedNISTDateTime.ReadOnly = true;
            this.txtFormattedNISTDateTime.Size = new System.Drawing.Size(298, 22);
            this.txtFormattedNISTDateTime.TabIndex = 2;
            // 
            // frmNISTRawDataReturn
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8.0f, 16.0f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(529, 265);
            this.Controls.Add(this.GroupBox1);
            this.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(4);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmNISTRawDataReturn";
            this.Text = "NIST Raw Data Response";
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.Load += new System.EventHandler(frmNISTRawDataReturn_Load);
            this.ResumeLayout(false);
        }

        internal System.Windows.Forms.TextBox txtNISTResponseRaw;
        internal System.Windows.Forms.GroupBox GroupBox1;
        internal System.Windows.Forms.Label Label8;
        internal System.Windows.Forms.TextBox txtFormattedNISTUTCConfirmation;
        internal System.Windows.Forms.Label Label7;
        internal System.Windows.Forms.TextBox txtFormattedNISTNetworkMs;
        internal System.Windows.Forms.Label Label6;
        internal System.Windows.Forms.TextBox txtFormattedNISTServerOK;
        internal System.Windows.Forms.Label Label5;
        internal System.Windows.Forms.TextBox txtFormattedNISTLeapSecond;
        internal System.Windows.Forms.Label Label4;
        internal System.Windows.Forms.TextBox txtFormattedNISTDS;
        internal System.Windows.Forms.Label Label3;
        internal System.Windows.Forms.TextBox txtFormattedNISTJD;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.TextBox txtFormattedNISTDateTime;
    }
}
