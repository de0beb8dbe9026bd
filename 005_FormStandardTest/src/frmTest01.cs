using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic;
namespace FormStandardTest
{

	public class frmTest01 : FormStandard.FormStandard
	{
		public static void Main()
		{
			// Entry point: this test form is the application's main window, so closing it ends the
			// message loop.
			Application.Run(new frmTest01());
		}

		public frmTest01()
		{
			Closing += frmTest01_Closing;
			// Handlers are attached before InitializeComponent, so both are wired even if designer
			// code later raises events. cmdCommitClick is an event of the base FormStandard form,
			// letting this test form react to the shared commit button.
			cmdCommitClick += frmTest01_cmdCommitClick;
			//This call is required by the Windows Form Designer.
			InitializeComponent();

		}

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components = null;

		//Form overrides dispose to clean up the component list.
		protected override void Dispose(bool disposing)
		{
			if (disposing)
			{
				if (components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		private void InitializeComponent()
		{
			this.SuspendLayout();
			//
			//frmTest01
			//
			this.AutoScaleBaseSize = new Size(5, 12);
			this.ClientSize = new Size(416, 272);
			this.Name = "frmTest01";
			this.Text = "Form1";
			this.ResumeLayout(false);

		}

		private void frmTest01_Closing(System.Object sender, System.ComponentModel.CancelEventArgs e)
		{
			// Runs on every close attempt; the message box blocks until dismissed, and e.Cancel is
			// left unchanged, so the close goes on unless FormStandard's question was cancelled.
			Interaction.MsgBox("frmTest01側でのClosingイベント", MsgBoxStyle.Information, null);
		}

		private void frmTest01_cmdCommitClick(System.Object sender, System.EventArgs e)
		{
			Interaction.MsgBox("frmTest01側でのcmdCommitClickイベント", MsgBoxStyle.Information, null);
		}

	}

}
