/*
 * Hosts two ActiveX controls as Windows Forms controls through AxHost and forwards calls to them
 * through typed interfaces. AxHost calls AttachInterfaces, which casts the hosted object into the
 * ocx field. Each wrapped property and method throws InvalidActiveXStateException while ocx is
 * null, and otherwise passes the call straight through. For the tic-tac-toe view, CreateSink
 * subscribes a multicaster to the control's event interface. The multicaster turns each
 * OnPlayersChange callback into an event-args object and has the wrapper raise its .NET event, and
 * DetachSink ends that subscription.
 */
using System;
using System.Security.Permissions;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing.Design;

namespace AxGaldaNor
{
    [AxHost.ClsidAttribute("{54986001-83c7-11d2-a5d3-00105a0d058f}")]
	[DesignTimeVisible(true)]
	public class AxGrooveTicTacToeView : AxHost
	{
        /// <summary>
        /// Set only by AttachInterfaces. It stays null before that runs or if the cast fails, and
        /// then every member below throws instead of calling the control.
        /// </summary>
        private GaldaNor.IGrooveTicTacToeView ocx = null;
        /// <summary>
        /// Created in CreateSink and kept alive here, because the control calls back into it for as
        /// long as the connection is open.
        /// </summary>
        private AxGrooveTicTacToeViewEventMulticaster eventMulticaster = null;
        /// <summary>
        /// Holds the connection-point subscription, which DetachSink disconnects.
        /// </summary>
        private ConnectionPointCookie cookie = null;
		
		/// <summary>
		/// The base constructor receives the same class id as the attribute above, and AxHost uses
		/// it to create the hosted control.
		/// </summary>
		public AxGrooveTicTacToeView() : base("54986001-83c7-11d2-a5d3-00105a0d058f"){}

		/// <summary>
		/// Hidden stops the designer from serializing this run-time value into form code.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x60020000)]
		public virtual GaldaNor.GrooveTicTacToeWinType GameState
		{
			get
			{ 
                // The same null guard appears in every forwarding member, so callers get an
                // ActiveX state error rather than a NullReferenceException.
                if( ocx == null )
                {
					throw new AxHost.InvalidActiveXStateException("GameState", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GameState;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x60020001)]
		public virtual bool InGame
		{
			get
			{ 
                if( ocx == null )
                {
					throw new AxHost.InvalidActiveXStateException("InGame", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.InGame;
			}
		}

		/// <summary>
		/// Raised by RaiseOnOnPlayersChange whenever the hosted control reports a change of
		/// players.
		/// </summary>
		public event IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler OnPlayersChange = null;

		public virtual void Move(GaldaNor.GrooveTicTacToePlayer i_Player, short i_Row, short i_Col)
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("Move", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Move(i_Player, i_Row, i_Col);
		}
		
		public virtual void Reset()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("Reset", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Reset();
		}
		
		public virtual void StartGame(string i_PlayerX, string i_PlayerO)
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("StartGame", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.StartGame(i_PlayerX, i_PlayerO);
		}

		protected override void CreateSink() 
		{
			try 
			{
				eventMulticaster = new AxGrooveTicTacToeViewEventMulticaster(this);
                // The cookie looks up the connection point for the sink interface on ocx and
                // advises the multicaster on it, so AttachInterfaces must already have set ocx.
                // Any exception is caught, and the control then stays unsubscribed and
                // OnPlayersChange never fires.
                cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(GaldaNor.IGrooveTicTacToeViewSink));
			}
			catch(Exception) {}
		}

		protected override void DetachSink()
		{
			try 
			{
				// Disconnecting stops the control from calling the multicaster made in CreateSink.
				cookie.Disconnect();
			}
			catch(Exception) {}
		}

		protected override void AttachInterfaces()
		{
			try
			{
                // If the object from GetOcx does not implement the interface, the cast throws. The
                // exception is swallowed and ocx stays null.
                ocx = (GaldaNor.IGrooveTicTacToeView) GetOcx();
			}
			catch(Exception){}
		}

        /// <summary>
        /// The multicaster calls this from inside its sink callback. The null check skips raising
        /// the event when no handler is attached.
        /// </summary>
        internal void RaiseOnOnPlayersChange(object sender, IGrooveTicTacToeViewSink_OnPlayersChangeEvent e)
		{ 
			if( OnPlayersChange != null )
				OnPlayersChange( sender, e );
		}
	}

	/// <summary>
	/// Carries the two player names from the callback as public fields whose names copy the
	/// callback's parameters.
	/// </summary>
	public class IGrooveTicTacToeViewSink_OnPlayersChangeEvent 
	{
		public string i_XPlayer;
		public string i_OPlayer;
		
		public IGrooveTicTacToeViewSink_OnPlayersChangeEvent(string i_XPlayer, string i_OPlayer)
		{
            this.i_XPlayer = i_XPlayer;
            this.i_OPlayer = i_OPlayer;
		}
	}

	/// <summary>
	/// With ClassInterfaceType.None, COM sees only the implemented sink interface, which is the one
	/// the connection point advises.
	/// </summary>
	[ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxGrooveTicTacToeViewEventMulticaster : GaldaNor.IGrooveTicTacToeViewSink
	{
        private AxGrooveTicTacToeView parent;
		
        public AxGrooveTicTacToeViewEventMulticaster(AxGrooveTicTacToeView parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// The hosted control calls this through the connection point. The wrapper, not the
		/// multicaster, is passed as sender, so handlers see the control they subscribed to.
		/// </summary>
		public virtual void OnPlayersChange(string i_XPlayer, string i_OPlayer)
		{
            IGrooveTicTacToeViewSink_OnPlayersChangeEvent e = new IGrooveTicTacToeViewSink_OnPlayersChangeEvent(i_XPlayer, i_OPlayer);
            parent.RaiseOnOnPlayersChange(parent, e);
        }
    }

    [AxHost.ClsidAttribute("{e1f9a6e4-831d-11d2-8904-00105a272dcf}")]
	[DesignTimeVisible(true)]
	public class AxGrooveChessView : AxHost
	{
        /// <summary>
        /// Typed as the general component interface, so this view offers only that interface's
        /// members and, having no sink, raises no events.
        /// </summary>
        private GrooveComponents.IGrooveComponent ocx;
		
		public AxGrooveChessView() : base("e1f9a6e4-831d-11d2-8904-00105a272dcf"){}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x60020005)]
		public virtual string BindableURL
		{
			get
			{ 
                if( ocx == null )
                {
					throw new AxHost.InvalidActiveXStateException("BindableURL", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BindableURL;
			}
		}

		[DispId(0x60020006), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string CanonicalURL
		{
			get
			{ 
                if( ocx == null )
                {
					throw new AxHost.InvalidActiveXStateException("CanonicalURL", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.CanonicalURL;
			}
		}

		public virtual void Initialize(GrooveComponents.IGroovePropertyList i_pIPropertyList)
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("Initialize", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Initialize(i_pIPropertyList);
		}
		
		public virtual void BeginComponentConnections()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("BeginComponentConnections", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.BeginComponentConnections();
		}
		
		public virtual void ConnectToComponent(GrooveComponents.IGrooveComponent i_pIComponent, int i_ConnectionID)
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("ConnectToComponent", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ConnectToComponent(i_pIComponent, i_ConnectionID);
		}
		
		public virtual void EndComponentConnections()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("EndComponentConnections", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.EndComponentConnections();
		}
		
		public virtual string OpenName()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("OpenName", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.OpenName();
		}
		
		public virtual void PreUnconnectFromComponents()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("PreUnconnectFromComponents", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.PreUnconnectFromComponents();
		}
		
		public virtual void UnconnectFromComponents()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("UnconnectFromComponents", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.UnconnectFromComponents();
		}
		
		public virtual void Terminate()
		{
            if( ocx == null )
            {
				throw new AxHost.InvalidActiveXStateException("Terminate", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Terminate();
		}

		/// <summary>
		/// Works as in the tic-tac-toe view: a failed cast is swallowed and leaves ocx null. No
		/// CreateSink override exists here, so no event subscription is made.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
                ocx = (GrooveComponents.IGrooveComponent) GetOcx();
			}
			catch(Exception){}
		}
	}

	/// <summary>
	/// Handler signature for OnPlayersChange, where sender is the wrapper control.
	/// </summary>
	public delegate void IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler(object sender, IGrooveTicTacToeViewSink_OnPlayersChangeEvent e);
}
