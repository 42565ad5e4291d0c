using System.Windows.Forms;

namespace SeltaLix;

partial class FrmSetLongitude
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
        this.Label1 = new System.Windows.Forms.Label();
        this.Label2 = new System.Windows.Forms.Label();
        this.Label3 = new System.Windows.Forms.Label();
        this.nudDegs = new System.Windows.Forms.NumericUpDown();
        this.nudMins = new System.Windows.Forms.NumericUpDown();
        this.nudSecs = new System.Windows.Forms.NumericUpDown();
        this.rbEast = new System.Windows.Forms.RadioButton();
        this.rbWest = new System.Windows.Forms.RadioButton();
        this.btnOK = new System.Windows.Forms.Button();
        this.btnCancel = new System.Windows.Forms.Button();
        ((System.ComponentModel.ISupportInitialize)(this.nudDegs)).BeginInit();
        ((System.ComponentModel.ISupportInitialize)(this.nudMins)).BeginInit();
        ((System.ComponentModel.ISupportInitialize)(this.nudSecs)).BeginInit();
        this.SuspendLayout();
        // 
        // Label1 to Label3
        // 
        this.Label1.AutoSize = true;
        this.Label1.Location = new System.Drawing.Point(12, 9);
        this.Label1.Name = "Label1";
        this.Label1.Text = "Degrees";
        this.Label2.AutoSize = true;
        this.Label2.Location = new System.Drawing.Point(82, 9);
        this.Label2.Name = "Label2";
        this.Label2.Text = "Minutes";
        this.Label3.AutoSize = true;
        this.Label3.Location = new System.Drawing.Point(152, 9);
        this.Label3.Name = "Label3";
        this.Label3.Text = "Seconds";
        // 
        // nudDegs
        // 
        this.nudDegs.Location = new System.Drawing.Point(12, 30);
        this.nudDegs.Maximum = new decimal(new int[] { 180, 0, 0, 0 });
        this.nudDegs.Name = "nudDegs";
        this.nudDegs.Size = new System.Drawing.Size(60, 23);
        this.nudDegs.TabIndex = 0;
        // 
        // nudMins
        // 
        this.nudMins.Location = new System.Drawing.Point(82, 30);
        this.nudMins.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
        this.nudMins.Name = "nudMins";
        this.nudMins.Size = new System.Drawing.Size(60, 23);
        this.nudMins.TabIndex = 1;
        // 
        // nudSecs
        // 
        this.nudSecs.Location = new System.Drawing.Point(152, 30);
        this.nudSecs.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
        this.nudSecs.Name = "nudSecs";
        this.nudSecs.Size = new System.Drawing.Size(60, 23);
        this.nudSecs.TabIndex = 2;
        // 
        // rbEast
        // 
        this.rbEast.AutoSize = true;
        this.rbEast.Location = new System.Drawing.Point(12, 62);
        this.rbEast.Name = "rbEast";
        this.rbEast.Size = new System.Drawing.Size(50, 19);
        this.rbEast.TabIndex = 3;
        this.rbEast.Text = "East";
        this.rbEast.UseVisualStyleBackColor = true;
        // 
        // rbWest
        // 
        this.rbWest.AutoSize = true;
        this.rbWest.Location = new System.Drawing.Point(82, 62);
        this.rbWest.Name = "rbWest";
        this.rbWest.Size = new System.Drawing.Size(52, 19);
        this.rbWest.TabIndex = 4;
        this.rbWest.Text = "West";
        this.rbWest.UseVisualStyleBackColor = true;
        // 
        // btnOK
        // 
        this.btnOK.Location = new System.Drawing.Point(56, 94);
        this.btnOK.Name = "btnOK";
        this.btnOK.Size = new System.Drawing.Size(75, 23);
        this.btnOK.TabIndex = 5;
        this.btnOK.Text = "OK";
        this.btnOK.UseVisualStyleBackColor = true;
        this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
        // 
        // btnCancel
        // 
        this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
        this.btnCancel.Location = new System.Drawing.Point(137, 94);
        this.btnCancel.Name = "btnCancel";
        this.btnCancel.Size = new System.Drawing.Size(75, 23);
        this.btnCancel.TabIndex = 6;
        this.btnCancel.Text = "Cancel";
        this.btnCancel.UseVisualStyleBackColor = true;
        // 
        // FrmSetLongitude
        // 
        this.AcceptButton = this.btnOK;
        this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
        this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
        this.CancelButton = this.btnCancel;
        this.ClientSize = new System.Drawing.Size(224, 129);
        this.Controls.Add(this.Label1);
        this.Controls.Add(this.Label2);
        this.Controls.Add(this.Label3);
        this.Controls.Add(this.nudDegs);
        this.Controls.Add(this.nudMins);
        this.Controls.Add(this.nudSecs);
        this.Controls.Add(this.rbEast);
        this.Controls.Add(this.rbWest);
        this.Controls.Add(this.btnOK);
        this.Controls.Add(this.btnCancel);
        this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
        this.MaximizeBox = false;
        this.MinimizeBox = false;
        this.Name = "FrmSetLongitude";
        this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
        this.Text = "Longitude";
        this.Load += new System.EventHandler(this.FrmSetLongitude_Load);
        ((System.ComponentModel.ISupportInitialize)(this.nudDegs)).EndInit();
        ((System.ComponentModel.ISupportInitialize)(this.nudMins)).EndInit();
        ((System.ComponentModel.ISupportInitialize)(this.nudSecs)).EndInit();
        this.ResumeLayout(false);
        this.PerformLayout();
    }

    #endregion

    private Label Label1;
    private Label Label2;
    private Label Label3;
    private NumericUpDown nudDegs;
    private NumericUpDown nudMins;
    private NumericUpDown nudSecs;
    private RadioButton rbEast;
    private RadioButton rbWest;
    private Button btnOK;
    private Button btnCancel;
}
