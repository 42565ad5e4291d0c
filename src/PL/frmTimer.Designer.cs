using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace SeltaLix.PL;

partial class frmTimer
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmTimer));
            this.txtTimer = new System.Windows.Forms.MaskedTextBox();
            this.btnStartTimer = new System.Windows.Forms.Button();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.rbCountDown = new System.Windows.Forms.RadioButton();
            this.rbCountUp = new System.Windows.Forms.RadioButton();
            this.btnReset = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // txtTimer
            // 
            this.txtTimer.AsciiOnly = true;
            this.txtTimer.Font = new System.Drawing.Font("Segoe UI", 24F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point);
            this.txtTimer.Location = new System.Drawing.Point(0, 2);
            this.txtTimer.Mask = "00:00:00";
            this.txtTimer.Name = "txtTimer";
            this.txtTimer.Size = new System.Drawing.Size(130, 50);
            this.txtTimer.TabIndex = 0;
            // 
            // btnStartTimer
            // 
            this.btnStartTimer.Location = new System.Drawing.Point(3, 79);
            this.btnStartTimer.Name = "btnStartTimer";
            this.btnStartTimer.Size = new System.Drawing.Size(55, 23);
            this.btnStartTimer.TabIndex = 1;
            this.btnStartTimer.Text = "Start";
            this.btnStartTimer.UseVisualStyleBackColor = true;
            this.btnStartTimer.Click += new System.EventHandler(this.btnStartTimer_Click);
            // 
            // timer1
            // 
            this.timer1.Interval = 1000;
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // rbCountDown
            // 
            this.rbCountDown.AutoSize = true;
            this.rbCountDown.Checked = true;
            this.rbCountDown.Location = new System.Drawing.Point(3, 56);
            this.rbCountDown.Name = "rbCountDown";
            this.rbCountDown.Size = new System.Drawing.Size(91, 19);
            this.rbCountDown.TabIndex = 2;
            this.rbCountDown.TabStop = true;
            this.rbCountDown.Text = "Count down";
            this.rbCountDown.UseVisualStyleBackColor = true;
            // 
            // rbCountUp
            // 
            this.rbCountUp.AutoSize = true;
            this.rbCountUp.Location = new System.Drawing.Point(91, 56);
            this.rbCountUp.Name = "rbCountUp";
            this.rbCountUp.Size = new System.Drawing.Size(39, 19);
            this.rbCountUp.TabIndex = 3;
            this.rbCountUp.Text = "up";
            this.rbCountUp.UseVisualStyleBackColor = true;
            // 
            // btnReset
            // 
            this.btnReset.Location = new System.Drawing.Point(71, 79);
            this.btnReset.Name = "btnReset";
            this.btnReset.Size = new System.Drawing.Size(54, 23);
            this.btnReset.TabIndex = 4;
            this.btnReset.Text = "Reset";
            this.btnReset.UseVisualStyleBackColor = true;
            this.btnReset.Click += new System.EventHandler(this.btnReset_Click);
            // 
            // frmTimer
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 15F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(130, 107);
            this.Controls.Add(this.btnReset);
            this.Controls.Add(this.rbCountUp);
            this.Controls.Add(this.rbCountDown);
            this.Controls.Add(this.btnStartTimer);
            this.Controls.Add(this.txtTimer);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.Name = "frmTimer";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Timer";
            this.Load += new System.EventHandler(this.frmTimer_Load);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private MaskedTextBox txtTimer;
    private Button btnStartTimer;
    private Timer timer1;
    private RadioButton rbCountDown;
    private RadioButton rbCountUp;
    private Button btnReset;
}
