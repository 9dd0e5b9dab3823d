using System.ComponentModel;

namespace DevExpress.SolriNex.PlugInCore
{
   public partial class ToolWindowPlugIn
   {
      /// <summary>
      /// Sets font-based autoscaling at 6x13 so the control scales with the system font.
      /// </summary>
      private void InitializeComponent()
      {
         ((System.ComponentModel.ISupportInitialize)(this)).BeginInit();
         this.SuspendLayout();
         // 
         // ToolWindowPlugIn
         // 
         this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
         this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
         this.Name = "ToolWindowPlugIn";
         ((System.ComponentModel.ISupportInitialize)(this)).EndInit();
         this.ResumeLayout(false);

      }
   }
}
