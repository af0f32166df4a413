using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.InteropServices;

namespace TALDERA
{
	[ComVisibleAttribute(false)]
	public class fProgress : System.Windows.Forms.Form
	{
		public System.Windows.Forms.Label label1;
		public System.Windows.Forms.ProgressBar progressBar1;

		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;
		public System.Windows.Forms.Label lblPrc;
		public System.Windows.Forms.Label lblTitre;

		public fProgress()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
			global.adjustFontSize(this,true);
			lblPrc.Text = "";
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.label1 = new System.Windows.Forms.Label();
			this.progressBar1 = new System.Windows.Forms.ProgressBar();
			this.lblPrc = new System.Windows.Forms.Label();
			this.lblTitre = new System.Windows.Forms.Label();
			this.SuspendLayout();
			// 
			// label1
			// 
			this.label1.ForeColor = System.Drawing.Color.Navy;
			this.label1.Location = new System.Drawing.Point(3, 40);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(393, 19);
			this.label1.TabIndex = 0;
			this.label1.Text = "Initialisation du formulaire en cours...";
			this.label1.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			// 
			// progressBar1
			// 
			this.progressBar1.Location = new System.Drawing.Point(106, 62);
			this.progressBar1.Minimum = 1;
			this.progressBar1.Name = "progressBar1";
			this.progressBar1.Size = new System.Drawing.Size(219, 18);
			this.progressBar1.Step = 1;
			this.progressBar1.TabIndex = 1;
			this.progressBar1.Value = 1;
			// 
			// lblPrc
			// 
			this.lblPrc.AutoSize = true;
			this.lblPrc.ForeColor = System.Drawing.Color.Navy;
			this.lblPrc.Location = new System.Drawing.Point(293, 40);
			this.lblPrc.Name = "lblPrc";
			this.lblPrc.Size = new System.Drawing.Size(32, 13);
			this.lblPrc.TabIndex = 2;
			this.lblPrc.Text = "lblPrc";
			this.lblPrc.TextAlign = System.Drawing.ContentAlignment.TopRight;
			// 
			// lblTitre
			// 
			this.lblTitre.BackColor = System.Drawing.Color.FromArgb(((System.Byte)(48)), ((System.Byte)(113)), ((System.Byte)(177)));
			this.lblTitre.Dock = System.Windows.Forms.DockStyle.Top;
			this.lblTitre.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.lblTitre.ForeColor = System.Drawing.Color.White;
			this.lblTitre.Location = new System.Drawing.Point(0, 0);
			this.lblTitre.Name = "lblTitre";
			this.lblTitre.Padding = new System.Windows.Forms.Padding(4);
			this.lblTitre.Size = new System.Drawing.Size(406, 24);
			this.lblTitre.TabIndex = 3;
			this.lblTitre.Text = "Déclaration d\'activité professionnelle";
			// 
			// fProgress
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.White;
			this.ClientSize = new System.Drawing.Size(406, 92);
			this.ControlBox = false;
			this.Controls.Add(this.lblPrc);
			this.Controls.Add(this.lblTitre);
			this.Controls.Add(this.progressBar1);
			this.Controls.Add(this.label1);
			this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "fProgress";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		#endregion

		public void doProgress(int prc)
		{
           
			if (prc>100) prc=100;
			lblPrc.Text=prc.ToString()+"%";
			lblPrc.Refresh();
            
			if (prc==100)
			{
					progressBar1.Value=100;
					progressBar1.Value=99;
					progressBar1.Value=100;
			}
			else
			{
				try		
				{
					progressBar1.Value=prc;					
				}
				catch {}
			}
			if (!this.Visible) base.Show();
			this.Refresh();
		}
	}
}
