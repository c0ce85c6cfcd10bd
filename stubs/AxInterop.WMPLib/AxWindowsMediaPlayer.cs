// Stand-in for Windows Media Player's ActiveX control wrapper (AxWMPLib.AxWindowsMediaPlayer).
// There is no ActiveX under Mono and no registry serves the interop assembly, so this is a plain
// control with only the members ValviRio's designers and handlers use: it keeps the URL it is
// given and plays nothing.
using System.ComponentModel;
using System.Windows.Forms;

namespace AxWMPLib
{
	public class AxWindowsMediaPlayer : Control, ISupportInitialize
	{
		public string URL { get; set; } = "";

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public AxHost.State OcxState { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
