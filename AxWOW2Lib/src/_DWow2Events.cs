/*
 * Defines a set of plain argument classes whose only code is one constructor each, which copies
 * every parameter into the public field of the same name. Nothing is validated or converted, so
 * nulls, empty strings, negative numbers and out-of-range values are stored exactly as passed.
 * Arguments of reference type (object, string and the WOW2Lib interface types) are stored as
 * references, so an instance shares those objects with the code that built it. No field is
 * readonly, so any holder of an instance can read or overwrite any value after construction.
 */
namespace AxWOW2Lib
{
	/// <summary>
	/// The three fields are typed object, so they accept any value; a value type passed in is
	/// boxed, and assigning a new value to the field replaces the box without touching the caller's
	/// original variable.
	/// </summary>
	public class _DWow2CtlEvents_OnRaiseEventEvent
	{
		public object pHtmlObj;
		public object vtParam1;
		public object vtParam2;

		public _DWow2CtlEvents_OnRaiseEventEvent(object pHtmlObj, object vtParam1, object vtParam2)
		{
			this.pHtmlObj = pHtmlObj;
			this.vtParam1 = vtParam1;
			this.vtParam2 = vtParam2;
		}
	}

	public class _DWow2CtlEvents_OnRaiseEvent2Event
	{
		/// <summary>
		/// Both strings are kept as given, null included, and the two are independent: the
		/// constructor never relates or combines them.
		/// </summary>
		public string strParam1;
		public string strParam2;

		public _DWow2CtlEvents_OnRaiseEvent2Event(string strParam1, string strParam2)
		{
			this.strParam1 = strParam1;
			this.strParam2 = strParam2;
		}
	}

	public class _DWow2CtlEvents_OnCharEvent
	{
		/// <summary>
		/// The value is a signed 16-bit number, so a code unit above 32767 reads as negative here;
		/// casting with (char)sChar restores it, for example 65535 is stored as -1 and cast back to
		/// 65535.
		/// </summary>
		public short sChar;

		public _DWow2CtlEvents_OnCharEvent(short sChar)
		{
			this.sChar = sChar;
		}
	}

	public class _DWow2CtlEvents_OnKeyDownEvent
	{
		public short sChar;
		/// <summary>
		/// Stored as a raw short with no masking or interpretation, so any bits present in the
		/// argument are kept unchanged.
		/// </summary>
		public short sKeyState;

		public _DWow2CtlEvents_OnKeyDownEvent(short sChar, short sKeyState)
		{
			this.sChar = sChar;
			this.sKeyState = sKeyState;
		}
	}

	public class _DWow2CtlEvents_OnKeyUpEvent
	{
		/// <summary>
		/// The key-up arguments mirror the key-down ones field for field, so code reading one can
		/// be reused for the other by swapping the type.
		/// </summary>
		public short sChar;
		public short sKeyState;

		public _DWow2CtlEvents_OnKeyUpEvent(short sChar, short sKeyState)
		{
			this.sChar = sChar;
			this.sKeyState = sKeyState;
		}
	}

	public class _DWow2CtlEvents_OnShowContextMenuEvent
	{
		/// <summary>
		/// The three coordinates and the identifier are independent ints with no range check, so
		/// negative positions pass through unchanged.
		/// </summary>
		public int lID;
		public int lx;
		public int ly;
		/// <summary>
		/// The constructor only supplies a starting value; because the field is public and
		/// writable, a handler can assign a new value later, and every reference to the same
		/// instance sees that change.
		/// </summary>
		public int pRet;

		public _DWow2CtlEvents_OnShowContextMenuEvent(int lID, int lx, int ly, int pRet)
		{
			this.lID = lID;
			this.lx = lx;
			this.ly = ly;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnGetHostInfoEvent
	{
		/// <summary>
		/// Only the interface reference is stored, so members read through it reflect the current
		/// state of the shared object, not a snapshot taken at construction.
		/// </summary>
		public WOW2Lib.IWowDocHostUiInfo pInfo;
		public int pRet;

		public _DWow2CtlEvents_OnGetHostInfoEvent(WOW2Lib.IWowDocHostUiInfo pInfo, int pRet)
		{
			this.pInfo = pInfo;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnShowUIEvent
	{
		public WOW2Lib.IOnShowUIEventArgs pOnShowUIEventArgs;
		public int pRet;

		public _DWow2CtlEvents_OnShowUIEvent(WOW2Lib.IOnShowUIEventArgs pOnShowUIEventArgs, int pRet)
		{
			this.pOnShowUIEventArgs = pOnShowUIEventArgs;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnHideUIEvent
	{
		public int pRet;

		public _DWow2CtlEvents_OnHideUIEvent(int pRet)
		{
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnUpdateUIEvent
	{
		public int pRet;

		public _DWow2CtlEvents_OnUpdateUIEvent(int pRet)
		{
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnEnableModelessEvent
	{
		/// <summary>
		/// The flag and the int are set independently; the constructor does not derive pRet from
		/// bEnable or the other way round.
		/// </summary>
		public bool bEnable;
		public int pRet;

		public _DWow2CtlEvents_OnEnableModelessEvent(bool bEnable, int pRet)
		{
			this.bEnable = bEnable;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnDocWindowActivateEvent
	{
		public bool bActivate;
		public int pRet;

		public _DWow2CtlEvents_OnDocWindowActivateEvent(bool bActivate, int pRet)
		{
			this.bActivate = bActivate;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnFrameWindowActivateEvent
	{
		public bool bActivate;
		public int pRet;

		public _DWow2CtlEvents_OnFrameWindowActivateEvent(bool bActivate, int pRet)
		{
			this.bActivate = bActivate;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnResizeBorderEvent
	{
		public WOW2Lib.IOnResizeBorderEventArgs pOnResizeBorderArgs;
		public int pRet;

		public _DWow2CtlEvents_OnResizeBorderEvent(WOW2Lib.IOnResizeBorderEventArgs pOnResizeBorderArgs, int pRet)
		{
			this.pOnResizeBorderArgs = pOnResizeBorderArgs;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnTranslateAcceleratorEvent
	{
		public WOW2Lib.IDispMsg pMsg;
		/// <summary>
		/// The command group is kept as text, not parsed into a Guid, so malformed or empty text is
		/// stored without error and any parsing is left to the reader.
		/// </summary>
		public string strGuidCmdGroup;
		public int lCmdID;
		public int pRet;

		public _DWow2CtlEvents_OnTranslateAcceleratorEvent(WOW2Lib.IDispMsg pMsg, string strGuidCmdGroup, int lCmdID, int pRet)
		{
			this.pMsg = pMsg;
			this.strGuidCmdGroup = strGuidCmdGroup;
			this.lCmdID = lCmdID;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnGetOptionKeyPathEvent
	{
		public string pstrKey;
		/// <summary>
		/// Copied like every other argument even though nothing in these classes reads it.
		/// </summary>
		public int lReserved;
		public int pRet;

		public _DWow2CtlEvents_OnGetOptionKeyPathEvent(string pstrKey, int lReserved, int pRet)
		{
			this.pstrKey = pstrKey;
			this.lReserved = lReserved;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnTranslateUrlEvent
	{
		public int lTranslate;
		/// <summary>
		/// The incoming and outgoing URL are separate fields and the constructor does not compute
		/// one from the other, so pstrURLOut holds only what the caller passed until someone
		/// overwrites it.
		/// </summary>
		public string strURLIn;
		public string pstrURLOut;
		public int pRet;

		public _DWow2CtlEvents_OnTranslateUrlEvent(int lTranslate, string strURLIn, string pstrURLOut, int pRet)
		{
			this.lTranslate = lTranslate;
			this.strURLIn = strURLIn;
			this.pstrURLOut = pstrURLOut;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnGetOverrideKeyPathEvent
	{
		public string pstrKey;
		public int lReserved;
		public int pRet;

		public _DWow2CtlEvents_OnGetOverrideKeyPathEvent(string pstrKey, int lReserved, int pRet)
		{
			this.pstrKey = pstrKey;
			this.lReserved = lReserved;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnGetExternalEvent
	{
		/// <summary>
		/// Held as object, so any value or null is accepted; a reader has to cast it to the type it
		/// expects.
		/// </summary>
		public object ppDispatch;
		public int pRet;

		public _DWow2CtlEvents_OnGetExternalEvent(object ppDispatch, int pRet)
		{
			this.ppDispatch = ppDispatch;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnGetDropTargetEvent
	{
		public WOW2Lib.IGetDropTargetEventArgs pGetDropTargetArgs;
		public int pRet;

		public _DWow2CtlEvents_OnGetDropTargetEvent(WOW2Lib.IGetDropTargetEventArgs pGetDropTargetArgs, int pRet)
		{
			this.pGetDropTargetArgs = pGetDropTargetArgs;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnFilterDataObjectEvent
	{
		public WOW2Lib.IFilterDataObjectEventArgs pFilterDataObjectArgs;
		public int pRet;

		public _DWow2CtlEvents_OnFilterDataObjectEvent(WOW2Lib.IFilterDataObjectEventArgs pFilterDataObjectArgs, int pRet)
		{
			this.pFilterDataObjectArgs = pFilterDataObjectArgs;
			this.pRet = pRet;
		}
	}

	public class _DWow2CtlEvents_OnBeforeNavigateEvent
	{
		public object pDisp;
		/// <summary>
		/// Each of these values is an object, so a reader must check or cast the runtime type
		/// before use; a null or unexpected type is not rejected here.
		/// </summary>
		public object pvtURL;
		public object pvtFlags;
		public object pvtTargetFrameName;
		public object pvtPostData;
		public object pvtHeaders;
		/// <summary>
		/// The cancel flag starts as the constructor argument and, being a writable public bool,
		/// can be set to true or false by code holding the instance.
		/// </summary>
		public bool pbCancel;

		public _DWow2CtlEvents_OnBeforeNavigateEvent(object pDisp, object pvtURL, object pvtFlags, object pvtTargetFrameName, object pvtPostData, object pvtHeaders, bool pbCancel)
		{
			this.pDisp = pDisp;
			this.pvtURL = pvtURL;
			this.pvtFlags = pvtFlags;
			this.pvtTargetFrameName = pvtTargetFrameName;
			this.pvtPostData = pvtPostData;
			this.pvtHeaders = pvtHeaders;
			this.pbCancel = pbCancel;
		}
	}

	public class _DWow2CtlEvents_OnNavigateCompleteEvent
	{
		public object pDisp;
		public object pvtURL;

		public _DWow2CtlEvents_OnNavigateCompleteEvent(object pDisp, object pvtURL)
		{
			this.pDisp = pDisp;
			this.pvtURL = pvtURL;
		}
	}

	public class _DWow2CtlEvents_OnDocumentCompleteEvent
	{
		public object pDisp;
		public object pvtURL;

		public _DWow2CtlEvents_OnDocumentCompleteEvent(object pDisp, object pvtURL)
		{
			this.pDisp = pDisp;
			this.pvtURL = pvtURL;
		}
	}

	public class _DWow2CtlEvents_OnStatusTextChangeEvent
	{
		public string strText;

		public _DWow2CtlEvents_OnStatusTextChangeEvent(string strText)
		{
			this.strText = strText;
		}
	}

	public class _DWow2CtlEvents_OnCommandStateChangeEvent
	{
		public int lCommand;
		public bool bEnable;

		public _DWow2CtlEvents_OnCommandStateChangeEvent(int lCommand, bool bEnable)
		{
			this.lCommand = lCommand;
			this.bEnable = bEnable;
		}
	}

	public class _DWow2CtlEvents_OnProgressChangeEvent
	{
		/// <summary>
		/// The two counters are not checked against each other, so lProgress may exceed
		/// lProgressMax and lProgressMax may be zero or negative; a reader computing a fraction
		/// such as 50 over 0 must guard the division itself.
		/// </summary>
		public int lProgress;
		public int lProgressMax;

		public _DWow2CtlEvents_OnProgressChangeEvent(int lProgress, int lProgressMax)
		{
			this.lProgress = lProgress;
			this.lProgressMax = lProgressMax;
		}
	}

	public class _DWow2CtlEvents_OnFileDownloadEvent
	{
		public bool pbCancel;

		public _DWow2CtlEvents_OnFileDownloadEvent(bool pbCancel)
		{
			this.pbCancel = pbCancel;
		}
	}

	public class _DWow2CtlEvents_OnNavigateErrorEvent
	{
		public object pDisp;
		public object pvtURL;
		public object pvtTargetFrameName;
		/// <summary>
		/// The status code is boxed as object rather than int, so comparing it requires unboxing to
		/// the exact stored type first.
		/// </summary>
		public object pvtStatusCode;
		public bool pbCancel;

		public _DWow2CtlEvents_OnNavigateErrorEvent(object pDisp, object pvtURL, object pvtTargetFrameName, object pvtStatusCode, bool pbCancel)
		{
			this.pDisp = pDisp;
			this.pvtURL = pvtURL;
			this.pvtTargetFrameName = pvtTargetFrameName;
			this.pvtStatusCode = pvtStatusCode;
			this.pbCancel = pbCancel;
		}
	}

	public class _DWow2CtlEvents_OnNewWindowEvent
	{
		/// <summary>
		/// Only a reference is stored, so a handler can replace it with another object by assigning
		/// the field.
		/// </summary>
		public object ppDisp;
		public bool pbCancel;

		public _DWow2CtlEvents_OnNewWindowEvent(object ppDisp, bool pbCancel)
		{
			this.ppDisp = ppDisp;
			this.pbCancel = pbCancel;
		}
	}

	public class _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent
	{
		public bool bPrivacyImpacted;

		public _DWow2CtlEvents_OnPrivacyImpactedStateChangeEvent(bool bPrivacyImpacted)
		{
			this.bPrivacyImpacted = bPrivacyImpacted;
		}
	}

	public class _DWow2CtlEvents_OnSetSecureLockIconEvent
	{
		/// <summary>
		/// Kept as object with no conversion, so the reader decides how to interpret the stored
		/// value.
		/// </summary>
		public object vtSecureLockIcon;

		public _DWow2CtlEvents_OnSetSecureLockIconEvent(object vtSecureLockIcon)
		{
			this.vtSecureLockIcon = vtSecureLockIcon;
		}
	}

	public class _DWow2CtlEvents_OnClientToHostWindowEvent
	{
		/// <summary>
		/// Both sizes are plain writable ints with no lower or upper bound, so zero or negative
		/// values are stored as passed.
		/// </summary>
		public int pCX;
		public int pCY;

		public _DWow2CtlEvents_OnClientToHostWindowEvent(int pCX, int pCY)
		{
			this.pCX = pCX;
			this.pCY = pCY;
		}
	}

	public class _DWow2CtlEvents_OnFullScreenEvent
	{
		public bool bFullScreen;

		public _DWow2CtlEvents_OnFullScreenEvent(bool bFullScreen)
		{
			this.bFullScreen = bFullScreen;
		}
	}

	public class _DWow2CtlEvents_OnMenuBarEvent
	{
		public bool bMenuBar;

		public _DWow2CtlEvents_OnMenuBarEvent(bool bMenuBar)
		{
			this.bMenuBar = bMenuBar;
		}
	}

	public class _DWow2CtlEvents_OnTheaterModeEvent
	{
		public bool bTheaterMode;

		public _DWow2CtlEvents_OnTheaterModeEvent(bool bTheaterMode)
		{
			this.bTheaterMode = bTheaterMode;
		}
	}

	public class _DWow2CtlEvents_OnToolBarEvent
	{
		public bool bToolBar;

		public _DWow2CtlEvents_OnToolBarEvent(bool bToolBar)
		{
			this.bToolBar = bToolBar;
		}
	}

	public class _DWow2CtlEvents_OnStatusBarEvent
	{
		public bool bStatusBar;

		public _DWow2CtlEvents_OnStatusBarEvent(bool bStatusBar)
		{
			this.bStatusBar = bStatusBar;
		}
	}

	public class _DWow2CtlEvents_OnVisibleEvent
	{
		public bool bVisible;

		public _DWow2CtlEvents_OnVisibleEvent(bool bVisible)
		{
			this.bVisible = bVisible;
		}
	}

	public class _DWow2CtlEvents_OnPropertyChangeEvent
	{
		/// <summary>
		/// The property name is stored verbatim; no lookup or case normalisation happens here.
		/// </summary>
		public string strProperty;

		public _DWow2CtlEvents_OnPropertyChangeEvent(string strProperty)
		{
			this.strProperty = strProperty;
		}
	}

	public class _DWow2CtlEvents_OnTitleChangeEvent
	{
		public string strTitle;

		public _DWow2CtlEvents_OnTitleChangeEvent(string strTitle)
		{
			this.strTitle = strTitle;
		}
	}

	public class _DWow2CtlEvents_OnWindowClosingEvent
	{
		public bool bIsChildWindow;
		/// <summary>
		/// The two flags are independent, so cancel can be true whether or not bIsChildWindow is
		/// set.
		/// </summary>
		public bool pbCancel;

		public _DWow2CtlEvents_OnWindowClosingEvent(bool bIsChildWindow, bool pbCancel)
		{
			this.bIsChildWindow = bIsChildWindow;
			this.pbCancel = pbCancel;
		}
	}

	public class _DWow2CtlEvents_OnWindowSetResizableEvent
	{
		public bool bResizable;

		public _DWow2CtlEvents_OnWindowSetResizableEvent(bool bResizable)
		{
			this.bResizable = bResizable;
		}
	}

	public class _DWow2CtlEvents_OnWindowSetLeftEvent
	{
		/// <summary>
		/// The window position and size classes each carry one unchecked int, so a negative left,
		/// top, width or height is stored as passed and any clamping is up to the reader.
		/// </summary>
		public int lLeft;

		public _DWow2CtlEvents_OnWindowSetLeftEvent(int lLeft)
		{
			this.lLeft = lLeft;
		}
	}

	public class _DWow2CtlEvents_OnWindowSetTopEvent
	{
		public int lTop;

		public _DWow2CtlEvents_OnWindowSetTopEvent(int lTop)
		{
			this.lTop = lTop;
		}
	}

	public class _DWow2CtlEvents_OnWindowSetWidthEvent
	{
		public int lWidth;

		public _DWow2CtlEvents_OnWindowSetWidthEvent(int lWidth)
		{
			this.lWidth = lWidth;
		}
	}

	public class _DWow2CtlEvents_OnWindowSetHeightEvent
	{
		public int lHeight;

		public _DWow2CtlEvents_OnWindowSetHeightEvent(int lHeight)
		{
			this.lHeight = lHeight;
		}
	}

	public class _DWow2CtlEvents_OnPrintTemplateInstantiationEvent
	{
		/// <summary>
		/// The setup and teardown arguments carry the same single object field, so a reader can
		/// tell the two cases apart only by the class type.
		/// </summary>
		public object pDisp;

		public _DWow2CtlEvents_OnPrintTemplateInstantiationEvent(object pDisp)
		{
			this.pDisp = pDisp;
		}
	}

	public class _DWow2CtlEvents_OnPrintTemplateTeardownEvent
	{
		public object pDisp;

		public _DWow2CtlEvents_OnPrintTemplateTeardownEvent(object pDisp)
		{
			this.pDisp = pDisp;
		}
	}

	public class _DWow2CtlEvents_OnNewWindow3Event
	{
		public object ppDisp;
		public bool pbCancel;
		/// <summary>
		/// The flags are stored as one int with no masking, so every bit passed in is preserved.
		/// </summary>
		public int nFlags;
		/// <summary>
		/// The context URL and the URL are independent strings; either may be null or empty without
		/// affecting the other.
		/// </summary>
		public string bstrUrlContext;
		public string bstrUrl;

		public _DWow2CtlEvents_OnNewWindow3Event(object ppDisp, bool pbCancel, int nFlags, string bstrUrlContext, string bstrUrl)
		{
			this.ppDisp = ppDisp;
			this.pbCancel = pbCancel;
			this.nFlags = nFlags;
			this.bstrUrlContext = bstrUrlContext;
			this.bstrUrl = bstrUrl;
		}
	}
}
