/*
 * Declares one handler type per control and event, each taking the sender object and an argument
 * class specific to that control and event. Because the second parameter's type differs for every
 * control, a method written for one delegate cannot be attached to another unless it declares that
 * parameter as a base type such as object, which method-group variance accepts. When several
 * handlers are attached, the multicast invocation calls them in the order they were combined and
 * passes the same argument instance to each. A later handler therefore sees, and can overwrite,
 * fields set by an earlier one. An exception thrown by one handler stops the rest from running.
 */
namespace AxMicrosoft.Office.Interop.Outlook
{
	/// <summary>
	/// Handler signatures for the other form controls. Each takes the wrapper as sender and a typed
	/// event object whose writable fields, where the control passes ref arguments, are read back
	/// after the handlers return.
	/// </summary>
	public delegate void OlkBusinessCardControlEvents_MouseDownEventHandler(object sender, OlkBusinessCardControlEvents_MouseDownEvent e);
	/// <summary>
	/// MouseMove and MouseUp share the MouseDown handler's shape but take their own argument
	/// classes, so one handler method cannot serve all three unless its second parameter is
	/// declared as object.
	/// </summary>
	public delegate void OlkBusinessCardControlEvents_MouseMoveEventHandler(object sender, OlkBusinessCardControlEvents_MouseMoveEvent e);
	public delegate void OlkBusinessCardControlEvents_MouseUpEventHandler(object sender, OlkBusinessCardControlEvents_MouseUpEvent e);
	/// <summary>
	/// The category control's Exit argument holds one cancel flag shared by all handlers. For
	/// example, if the first handler sets it to true and the second sets it to false, the value
	/// read back is false, because only the final state of the object is copied.
	/// </summary>
	public delegate void OlkCategoryEvents_ExitEventHandler(object sender, OlkCategoryEvents_ExitEvent e);
	/// <summary>
	/// The control reads keyCode from the same object that every handler received. A second handler
	/// therefore sees the keyCode left by the first, not the original key, and the last write wins.
	/// </summary>
	public delegate void OlkCategoryEvents_KeyDownEventHandler(object sender, OlkCategoryEvents_KeyDownEvent e);
	/// <summary>
	/// KeyPress carries only keyAscii. Each handler in the chain reads whatever value the previous
	/// handler left, so the order in which handlers are attached decides what the control finally
	/// receives.
	/// </summary>
	public delegate void OlkCategoryEvents_KeyPressEventHandler(object sender, OlkCategoryEvents_KeyPressEvent e);
	public delegate void OlkCategoryEvents_KeyUpEventHandler(object sender, OlkCategoryEvents_KeyUpEvent e);
	/// <summary>
	/// Category mouse handlers get button, shift and float x and y. Since these values only flow
	/// in, edits to them reach only the handlers that run later in the same invocation.
	/// </summary>
	public delegate void OlkCategoryEvents_MouseDownEventHandler(object sender, OlkCategoryEvents_MouseDownEvent e);
	public delegate void OlkCategoryEvents_MouseMoveEventHandler(object sender, OlkCategoryEvents_MouseMoveEvent e);
	public delegate void OlkCategoryEvents_MouseUpEventHandler(object sender, OlkCategoryEvents_MouseUpEvent e);
	/// <summary>
	/// The check box, combo box and command button have BeforeUpdate handler types. This file
	/// declares none for the category, contact-photo, info-bar, label, sender-photo or
	/// business-card controls, so code that wires BeforeUpdate across controls must skip those.
	/// </summary>
	public delegate void OlkCheckBoxEvents_BeforeUpdateEventHandler(object sender, OlkCheckBoxEvents_BeforeUpdateEvent e);
	public delegate void OlkCheckBoxEvents_ExitEventHandler(object sender, OlkCheckBoxEvents_ExitEvent e);
	public delegate void OlkCheckBoxEvents_KeyDownEventHandler(object sender, OlkCheckBoxEvents_KeyDownEvent e);
	public delegate void OlkCheckBoxEvents_KeyPressEventHandler(object sender, OlkCheckBoxEvents_KeyPressEvent e);
	public delegate void OlkCheckBoxEvents_KeyUpEventHandler(object sender, OlkCheckBoxEvents_KeyUpEvent e);
	public delegate void OlkCheckBoxEvents_MouseDownEventHandler(object sender, OlkCheckBoxEvents_MouseDownEvent e);
	public delegate void OlkCheckBoxEvents_MouseMoveEventHandler(object sender, OlkCheckBoxEvents_MouseMoveEvent e);
	public delegate void OlkCheckBoxEvents_MouseUpEventHandler(object sender, OlkCheckBoxEvents_MouseUpEvent e);
	public delegate void OlkComboBoxEvents_BeforeUpdateEventHandler(object sender, OlkComboBoxEvents_BeforeUpdateEvent e);
	public delegate void OlkComboBoxEvents_ExitEventHandler(object sender, OlkComboBoxEvents_ExitEvent e);
	public delegate void OlkComboBoxEvents_KeyDownEventHandler(object sender, OlkComboBoxEvents_KeyDownEvent e);
	public delegate void OlkComboBoxEvents_KeyPressEventHandler(object sender, OlkComboBoxEvents_KeyPressEvent e);
	public delegate void OlkComboBoxEvents_KeyUpEventHandler(object sender, OlkComboBoxEvents_KeyUpEvent e);
	public delegate void OlkComboBoxEvents_MouseDownEventHandler(object sender, OlkComboBoxEvents_MouseDownEvent e);
	public delegate void OlkComboBoxEvents_MouseMoveEventHandler(object sender, OlkComboBoxEvents_MouseMoveEvent e);
	public delegate void OlkComboBoxEvents_MouseUpEventHandler(object sender, OlkComboBoxEvents_MouseUpEvent e);
	public delegate void OlkCommandButtonEvents_BeforeUpdateEventHandler(object sender, OlkCommandButtonEvents_BeforeUpdateEvent e);
	public delegate void OlkCommandButtonEvents_ExitEventHandler(object sender, OlkCommandButtonEvents_ExitEvent e);
	public delegate void OlkCommandButtonEvents_KeyDownEventHandler(object sender, OlkCommandButtonEvents_KeyDownEvent e);
	public delegate void OlkCommandButtonEvents_KeyPressEventHandler(object sender, OlkCommandButtonEvents_KeyPressEvent e);
	public delegate void OlkCommandButtonEvents_KeyUpEventHandler(object sender, OlkCommandButtonEvents_KeyUpEvent e);
	public delegate void OlkCommandButtonEvents_MouseDownEventHandler(object sender, OlkCommandButtonEvents_MouseDownEvent e);
	public delegate void OlkCommandButtonEvents_MouseMoveEventHandler(object sender, OlkCommandButtonEvents_MouseMoveEvent e);
	public delegate void OlkCommandButtonEvents_MouseUpEventHandler(object sender, OlkCommandButtonEvents_MouseUpEvent e);
	/// <summary>
	/// The contact-photo handlers begin at Exit and have no BeforeUpdate type, matching the
	/// category control's set of seven.
	/// </summary>
	public delegate void OlkContactPhotoEvents_ExitEventHandler(object sender, OlkContactPhotoEvents_ExitEvent e);
	public delegate void OlkContactPhotoEvents_KeyDownEventHandler(object sender, OlkContactPhotoEvents_KeyDownEvent e);
	public delegate void OlkContactPhotoEvents_KeyPressEventHandler(object sender, OlkContactPhotoEvents_KeyPressEvent e);
	public delegate void OlkContactPhotoEvents_KeyUpEventHandler(object sender, OlkContactPhotoEvents_KeyUpEvent e);
	public delegate void OlkContactPhotoEvents_MouseDownEventHandler(object sender, OlkContactPhotoEvents_MouseDownEvent e);
	public delegate void OlkContactPhotoEvents_MouseMoveEventHandler(object sender, OlkContactPhotoEvents_MouseMoveEvent e);
	public delegate void OlkContactPhotoEvents_MouseUpEventHandler(object sender, OlkContactPhotoEvents_MouseUpEvent e);
	/// <summary>
	/// The date control's BeforeUpdate argument carries cancel, which is copied to the control's
	/// ref parameter only after every handler returns. If a handler throws, the handlers after it
	/// never get to change the flag.
	/// </summary>
	public delegate void OlkDateControlEvents_BeforeUpdateEventHandler(object sender, OlkDateControlEvents_BeforeUpdateEvent e);
	public delegate void OlkDateControlEvents_ExitEventHandler(object sender, OlkDateControlEvents_ExitEvent e);
	public delegate void OlkDateControlEvents_KeyDownEventHandler(object sender, OlkDateControlEvents_KeyDownEvent e);
	public delegate void OlkDateControlEvents_KeyPressEventHandler(object sender, OlkDateControlEvents_KeyPressEvent e);
	public delegate void OlkDateControlEvents_KeyUpEventHandler(object sender, OlkDateControlEvents_KeyUpEvent e);
	public delegate void OlkDateControlEvents_MouseDownEventHandler(object sender, OlkDateControlEvents_MouseDownEvent e);
	public delegate void OlkDateControlEvents_MouseMoveEventHandler(object sender, OlkDateControlEvents_MouseMoveEvent e);
	public delegate void OlkDateControlEvents_MouseUpEventHandler(object sender, OlkDateControlEvents_MouseUpEvent e);
	/// <summary>
	/// The info bar, label, sender photo and business card each get only the three mouse handler
	/// types. Key, Exit and BeforeUpdate handlers cannot be declared for them with the types in
	/// this file.
	/// </summary>
	public delegate void OlkInfoBarEvents_MouseDownEventHandler(object sender, OlkInfoBarEvents_MouseDownEvent e);
	public delegate void OlkInfoBarEvents_MouseMoveEventHandler(object sender, OlkInfoBarEvents_MouseMoveEvent e);
	public delegate void OlkInfoBarEvents_MouseUpEventHandler(object sender, OlkInfoBarEvents_MouseUpEvent e);
	public delegate void OlkLabelEvents_MouseDownEventHandler(object sender, OlkLabelEvents_MouseDownEvent e);
	public delegate void OlkLabelEvents_MouseMoveEventHandler(object sender, OlkLabelEvents_MouseMoveEvent e);
	public delegate void OlkLabelEvents_MouseUpEventHandler(object sender, OlkLabelEvents_MouseUpEvent e);
	public delegate void OlkListBoxEvents_BeforeUpdateEventHandler(object sender, OlkListBoxEvents_BeforeUpdateEvent e);
	public delegate void OlkListBoxEvents_ExitEventHandler(object sender, OlkListBoxEvents_ExitEvent e);
	public delegate void OlkListBoxEvents_KeyDownEventHandler(object sender, OlkListBoxEvents_KeyDownEvent e);
	public delegate void OlkListBoxEvents_KeyPressEventHandler(object sender, OlkListBoxEvents_KeyPressEvent e);
	public delegate void OlkListBoxEvents_KeyUpEventHandler(object sender, OlkListBoxEvents_KeyUpEvent e);
	public delegate void OlkListBoxEvents_MouseDownEventHandler(object sender, OlkListBoxEvents_MouseDownEvent e);
	public delegate void OlkListBoxEvents_MouseMoveEventHandler(object sender, OlkListBoxEvents_MouseMoveEvent e);
	public delegate void OlkListBoxEvents_MouseUpEventHandler(object sender, OlkListBoxEvents_MouseUpEvent e);
	/// <summary>
	/// The option button has the full set of eight handler types: BeforeUpdate, Exit, the three key
	/// events and the three mouse events.
	/// </summary>
	public delegate void OlkOptionButtonEvents_BeforeUpdateEventHandler(object sender, OlkOptionButtonEvents_BeforeUpdateEvent e);
	public delegate void OlkOptionButtonEvents_ExitEventHandler(object sender, OlkOptionButtonEvents_ExitEvent e);
	public delegate void OlkOptionButtonEvents_KeyDownEventHandler(object sender, OlkOptionButtonEvents_KeyDownEvent e);
	public delegate void OlkOptionButtonEvents_KeyPressEventHandler(object sender, OlkOptionButtonEvents_KeyPressEvent e);
	public delegate void OlkOptionButtonEvents_KeyUpEventHandler(object sender, OlkOptionButtonEvents_KeyUpEvent e);
	public delegate void OlkOptionButtonEvents_MouseDownEventHandler(object sender, OlkOptionButtonEvents_MouseDownEvent e);
	public delegate void OlkOptionButtonEvents_MouseMoveEventHandler(object sender, OlkOptionButtonEvents_MouseMoveEvent e);
	public delegate void OlkOptionButtonEvents_MouseUpEventHandler(object sender, OlkOptionButtonEvents_MouseUpEvent e);
	/// <summary>
	/// The sender-photo mouse arguments carry button, shift, x and y with no write-back. Handlers
	/// here can observe the pointer but cannot change what the control does.
	/// </summary>
	public delegate void OlkSenderPhotoEvents_MouseDownEventHandler(object sender, OlkSenderPhotoEvents_MouseDownEvent e);
	public delegate void OlkSenderPhotoEvents_MouseMoveEventHandler(object sender, OlkSenderPhotoEvents_MouseMoveEvent e);
	public delegate void OlkSenderPhotoEvents_MouseUpEventHandler(object sender, OlkSenderPhotoEvents_MouseUpEvent e);
	public delegate void OlkTextBoxEvents_BeforeUpdateEventHandler(object sender, OlkTextBoxEvents_BeforeUpdateEvent e);
	public delegate void OlkTextBoxEvents_ExitEventHandler(object sender, OlkTextBoxEvents_ExitEvent e);
	public delegate void OlkTextBoxEvents_KeyDownEventHandler(object sender, OlkTextBoxEvents_KeyDownEvent e);
	public delegate void OlkTextBoxEvents_KeyPressEventHandler(object sender, OlkTextBoxEvents_KeyPressEvent e);
	public delegate void OlkTextBoxEvents_KeyUpEventHandler(object sender, OlkTextBoxEvents_KeyUpEvent e);
	public delegate void OlkTextBoxEvents_MouseDownEventHandler(object sender, OlkTextBoxEvents_MouseDownEvent e);
	public delegate void OlkTextBoxEvents_MouseMoveEventHandler(object sender, OlkTextBoxEvents_MouseMoveEvent e);
	public delegate void OlkTextBoxEvents_MouseUpEventHandler(object sender, OlkTextBoxEvents_MouseUpEvent e);
	/// <summary>
	/// The time control has the same eight handler types as the option button, each bound to its
	/// own argument classes.
	/// </summary>
	public delegate void OlkTimeControlEvents_BeforeUpdateEventHandler(object sender, OlkTimeControlEvents_BeforeUpdateEvent e);
	public delegate void OlkTimeControlEvents_ExitEventHandler(object sender, OlkTimeControlEvents_ExitEvent e);
	public delegate void OlkTimeControlEvents_KeyDownEventHandler(object sender, OlkTimeControlEvents_KeyDownEvent e);
	public delegate void OlkTimeControlEvents_KeyPressEventHandler(object sender, OlkTimeControlEvents_KeyPressEvent e);
	public delegate void OlkTimeControlEvents_KeyUpEventHandler(object sender, OlkTimeControlEvents_KeyUpEvent e);
	public delegate void OlkTimeControlEvents_MouseDownEventHandler(object sender, OlkTimeControlEvents_MouseDownEvent e);
	public delegate void OlkTimeControlEvents_MouseMoveEventHandler(object sender, OlkTimeControlEvents_MouseMoveEvent e);
	/// <summary>
	/// This is the last handler type for the time control. A handler written for it will not accept
	/// an OlkTimeZoneControlEvents_MouseUpEvent, even though both argument classes have the same
	/// fields.
	/// </summary>
	public delegate void OlkTimeControlEvents_MouseUpEventHandler(object sender, OlkTimeControlEvents_MouseUpEvent e);
	/// <summary>
	/// The time-zone control's handler types, used by the events that
	/// AxOlkTimeZoneControlEventMulticaster raises through the wrapper.
	/// </summary>
	public delegate void OlkTimeZoneControlEvents_BeforeUpdateEventHandler(object sender, OlkTimeZoneControlEvents_BeforeUpdateEvent e);
	/// <summary>
	/// The time-zone Exit handler gets a cancel flag that is read back once the whole invocation
	/// list has run. With one handler that sets cancel to true, the control receives true.
	/// </summary>
	public delegate void OlkTimeZoneControlEvents_ExitEventHandler(object sender, OlkTimeZoneControlEvents_ExitEvent e);
	/// <summary>
	/// For the time-zone KeyDown argument, keyCode changes reach the control but shift changes do
	/// not. A handler that needs to alter modifier behaviour can act only through keyCode.
	/// </summary>
	public delegate void OlkTimeZoneControlEvents_KeyDownEventHandler(object sender, OlkTimeZoneControlEvents_KeyDownEvent e);
	public delegate void OlkTimeZoneControlEvents_KeyPressEventHandler(object sender, OlkTimeZoneControlEvents_KeyPressEvent e);
	public delegate void OlkTimeZoneControlEvents_KeyUpEventHandler(object sender, OlkTimeZoneControlEvents_KeyUpEvent e);
	public delegate void OlkTimeZoneControlEvents_MouseDownEventHandler(object sender, OlkTimeZoneControlEvents_MouseDownEvent e);
	public delegate void OlkTimeZoneControlEvents_MouseMoveEventHandler(object sender, OlkTimeZoneControlEvents_MouseMoveEvent e);
	/// <summary>
	/// Each handler type's second parameter names its argument class directly. Adding a handler
	/// type here therefore also needs a matching argument class in this namespace, or the
	/// declaration will not compile.
	/// </summary>
	public delegate void OlkTimeZoneControlEvents_MouseUpEventHandler(object sender, OlkTimeZoneControlEvents_MouseUpEvent e);
}
