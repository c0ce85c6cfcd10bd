namespace GaldaNor {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The coclass interface of GrooveChessEngineClass. Its default interface is
    /// GrooveComponents.IGrooveComponent (the interface whose DispIds the class carries); that
    /// interface's IID belongs to Groove's own type library, which is not at hand, so the
    /// interface carries no [ComImport, Guid, CoClass] here and cannot be created with new.
    /// </summary>
    public interface GrooveChessEngine : GrooveComponents.IGrooveComponent, IGrooveChessCommandSink_Event {
    }
    
    /// <summary>
    /// The engine raises its events through IGrooveChessCommandSink. Managed handlers attach
    /// through the _Event interface this class implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("E1F9A6E5-831D-11D2-8904-00105A272DCF")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IGrooveChessCommandSink))]
    [ComImport()]
    public class GrooveChessEngineClass : GrooveChessEngine, GrooveComponents.IGrooveComponent, IGrooveChessCommandSink_Event, IGrooveChessEngine {
        
        // Summary:
        // Set a the instance of the GrooveChessEngine's IGroovePropertyList.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        public virtual extern void Initialize([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGroovePropertyList i_pIPropertyList);
        
        // Summary:
        // Startup the GrooveChessEngine component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void BeginComponentConnections();
        
        // Summary:
        // Make the wanted connctions for the GrooveChessEngine.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        public virtual extern void ConnectToComponent([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGrooveComponent i_pIComponent, [In()] int i_ConnectionID);
        
        // Summary:
        // Finish the startup of the GrooveChessEngine componenet.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        public virtual extern void EndComponentConnections();
        
        // Summary:
        // Return the name of the component that will be display to the user if they want
        // to bind to this component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string OpenName();
        
        // Summary:
        // Return the URL for use when a bind request is made.
        [DispId(0x60020005)]
        public virtual extern string BindableURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Return the URL for use when communicating the component back in a Delta.
        [DispId(0x60020006)]
        public virtual extern string CanonicalURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Inform the GrooveView of the impending disconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void PreUnconnectFromComponents();
        
        // Summary:
        // Break the connection between the GrooveView and all other components.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        public virtual extern void UnconnectFromComponents();
        
        // Summary:
        // Release all resources used by the GrooveView.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        public virtual extern void Terminate();

        /// <summary>
        /// The destination is a plain int, while the piece must be a GrooveChessPiece value from 0
        /// to 31. The change is recorded into the supplied delta rather than applied at once.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GenerateMoveCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta, [In()] [ComAliasName("GaldaNor.GrooveChessPiece")] GrooveChessPiece i_Piece, [In()] int i_Destination);

        /// <summary>
        /// The reset is recorded into the supplied delta in the same way as a move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GenerateResetCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta);
        
        public virtual extern event IGrooveChessCommandSink_OnPositionsChangedEventHandler OnPositionsChanged;
    }
    
    /// <summary>
    /// The members come in ordered groups. White runs 0 to 15 and black runs 16 to 31, each as
    /// king, queen, two bishops, two knights, two rooks, then eight pawns. The First and Last
    /// aliases share values with real pieces.
    /// </summary>
    [Guid("A9906421-83E8-11D2-8904-00105A272DCF")]
    public enum GrooveChessPiece {
        
        ChessWhiteKing,
        
        ChessWhiteQueen,
        
        ChessWhiteBishop1,
        
        ChessWhiteBishop2,
        
        ChessWhiteKnight1,
        
        ChessWhiteKnight2,
        
        ChessWhiteRook1,
        
        ChessWhiteRook2,
        
        ChessWhitePawn1,
        
        ChessWhitePawn2,
        
        ChessWhitePawn3,
        
        ChessWhitePawn4,
        
        ChessWhitePawn5,
        
        ChessWhitePawn6,
        
        ChessWhitePawn7,
        
        ChessWhitePawn8,
        
        /// <summary>
        /// The aliases take explicit values, so the enum still counts 0 to 15 for white without
        /// them. ChessBlackKing follows ChessWhiteLast = 15 and therefore gets 16, which is why the
        /// black range starts where ChessBlackFirst says.
        /// </summary>
        ChessWhiteFirst = 0,
        
        /// <summary>
        /// Any new member placed after this alias and before ChessBlackKing would shift every black
        /// piece by one. The values are shared with native code, so the numbering is part of the
        /// contract.
        /// </summary>
        ChessWhiteLast = 15,
        
        ChessBlackKing,
        
        ChessBlackQueen,
        
        ChessBlackBishop1,
        
        ChessBlackBishop2,
        
        ChessBlackKnight1,
        
        ChessBlackKnight2,
        
        ChessBlackRook1,
        
        ChessBlackRook2,
        
        ChessBlackPawn1,
        
        ChessBlackPawn2,
        
        ChessBlackPawn3,
        
        ChessBlackPawn4,
        
        ChessBlackPawn5,
        
        ChessBlackPawn6,
        
        ChessBlackPawn7,
        
        ChessBlackPawn8,
        
        /// <summary>
        /// ChessBlackFirst and ChessBlackLast repeat values that implicit numbering already gives:
        /// ChessBlackKing is 16 and ChessBlackPawn8 is 31. A piece belongs to black when its value
        /// lies in 16..31.
        /// </summary>
        ChessBlackFirst = 16,
        
        ChessBlackLast = 31,
        
        /// <summary>
        /// This member follows ChessBlackLast = 31 and so gets 32. It marks one past the last valid
        /// piece, so a bounds check can use value &lt; 32.
        /// </summary>
        GrooveChessPiece_FirstInvalid,
        
        /// <summary>
        /// These aliases span all 32 pieces, 0 to 31, across both colours. Code that loops over
        /// pieces should use them instead of literal numbers.
        /// </summary>
        GrooveChessPiece_First = 0,
        
        GrooveChessPiece_Last = 31,
    }
    
    /// <summary>
    /// The only bind type is Engine with the value 0. A view binds only to an engine.
    /// </summary>
    [Guid("74B18786-B60F-11D2-A5E8-00105A0D058F")]
    public enum GrooveChessViewBindType {
        
        GrooveChessViewBindType_Engine,
    }
    
    /// <summary>
    /// The coclass interface of GrooveChessViewClass. As with GrooveChessEngine, its default
    /// interface is GrooveComponents.IGrooveComponent, the type AxGrooveChessView holds its control
    /// as, and it carries no [ComImport, Guid, CoClass] either.
    /// </summary>
    public interface GrooveChessView : GrooveComponents.IGrooveComponent {
    }
    
    /// <summary>
    /// The view implements both the component and UI-component contracts. Its lifecycle calls and
    /// UI property calls reach the same instance.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("E1F9A6E4-831D-11D2-8904-00105A272DCF")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class GrooveChessViewClass : GrooveChessView, GrooveComponents.IGrooveComponent, GrooveComponents.IGrooveUIComponent, IGrooveChessView {
        
        // Summary:
        // Set a the instance of the GrooveChessView's IGroovePropertyList.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        public virtual extern void Initialize([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGroovePropertyList i_pIPropertyList);
        
        // Summary:
        // Startup the GrooveChessView component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void BeginComponentConnections();
        
        // Summary:
        // Make the wanted connctions for the GrooveChessView.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        public virtual extern void ConnectToComponent([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGrooveComponent i_pIComponent, [In()] int i_ConnectionID);
        
        // Summary:
        // Finish the startup of the GrooveChessView componenet.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        public virtual extern void EndComponentConnections();
        
        // Summary:
        // Return the name of the component that will be display to the user if they want
        // to bind to this component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string OpenName();
        
        // Summary:
        // Return the URL for use when a bind request is made.
        [DispId(0x60020005)]
        public virtual extern string BindableURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Return the URL for use when communicating the component back in a Delta.
        [DispId(0x60020006)]
        public virtual extern string CanonicalURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Inform the GrooveView of the impending disconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void PreUnconnectFromComponents();
        
        // Summary:
        // Break the connection between the GrooveView and all other components.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020008)]
        public virtual extern void UnconnectFromComponents();
        
        // Summary:
        // Release all resources used by the GrooveView.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        public virtual extern void Terminate();
        
        // Summary:
        // Set the instance of the GroovePropertyList that the IGrooveUIComponent is using.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetUIProperties([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGroovePropertyList i_pIPropertyList);

        // Summary:
        // Reset the reference to the instance of the GroovePropertyList that the IGrooveUIComponent
        // is using.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RevokeUIProperties();

        // Summary:
        // Connect the IGrooveComponent to the specified object.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ConnectToExternalObject([In()] [MarshalAs(UnmanagedType.Struct)] ref object i_pObject, [In()] int i_ConnectionID);

        // Summary:
        // Notify the IGrooveComponent that it is about to be disconnected from the external
        // object(s).
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UnconnectFromExternalObjects();

        // Summary:
        // Give access to the IGrooveComponent to handle a key event.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TranslateAccelerator([In()] int i_Message, [In()] int i_wParam, [In()] int i_lParam, [In()] int i_KeyModifiers);
        
        // Summary:
        // Update the board locations by rotating all of the pieces to the right.  This is
        // for visual convinence only.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RotateRight();
        
        // Summary:
        // Update the board locations by rotating all of the pieces to the left.  This is
        // for visual convinence only.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RotateLeft();

        // Summary:
        // Sets the board to the reset pieces location, AKA new board.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ResetBoard();

        // Summary:
        // Undo a move on the board
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Undo();

        // Summary:
        // Redo a move on the board
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Redo();
    }
    
    /// <summary>
    /// These constants size the board that move rows and columns index into, giving nine cells in
    /// all.
    /// </summary>
    [Guid("388C85A3-76C0-11D4-80E6-00C04F682BA6")]
    public enum GrooveTicTacToeBoardConstant {
        
        /// <summary>
        /// The row and column counts share one value, 3. Both are named so that each index can be
        /// checked against its own axis.
        /// </summary>
        GrooveTicTacToeBoardConstant_NumRows = 3,
        
        GrooveTicTacToeBoardConstant_NumCols = 3,
    }
    
    /// <summary>
    /// The connection types number from 0 in the order shown, so inserting a member would change
    /// the connection IDs that follow it.
    /// </summary>
    [Guid("B9FC6CD2-B170-11D3-8166-0050DA5F0829")]
    public enum GrooveTicTacToeCodeConnectionType {
        
        GrooveTicTacToeCodeConnectionType_PlayerXLabel,
        
        GrooveTicTacToeCodeConnectionType_PlayerOLabel,
        
        GrooveTicTacToeCodeConnectionType_PlayerXMenu,
        
        GrooveTicTacToeCodeConnectionType_PlayerOMenu,
        
        GrooveTicTacToeCodeConnectionType_GameButton,
        
        GrooveTicTacToeCodeConnectionType_View,
        
        GrooveTicTacToeCodeConnectionType_PlayerXButton,
        
        GrooveTicTacToeCodeConnectionType_PlayerOButton,
    }
    
    /// <summary>
    /// The coclass interface of GrooveTicTacToeEngineClass: its default interface and its default
    /// source interface's events.
    /// </summary>
    [Guid("2AB0E061-AFC3-11D2-A5E5-00105A0D058F")]
    [CoClass(typeof(GrooveTicTacToeEngineClass))]
    [ComImport()]
    public interface GrooveTicTacToeEngine : IGrooveTicTacToeEngine, IGrooveTicTacToeCommandSink_Event {
    }
    
    /// <summary>
    /// This engine raises events through both the command sink and the engine event interface named
    /// in ComSourceInterfaces. Only the command sink's _Event interface is listed among the
    /// implemented types: IGrooveTicTacToeEngine_Event's events carry the names of this class's
    /// own methods, which C# cannot give one class twice; cast the object to it to attach.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("2AB0E062-AFC3-11D2-A5E5-00105A0D058F")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("GaldaNor.IGrooveTicTacToeCommandSink\0GaldaNor.IGrooveTicTacToeEngine\0\0")]
    [ComImport()]
    public class GrooveTicTacToeEngineClass : GrooveTicTacToeEngine, IGrooveTicTacToeEngine, IGrooveTicTacToeCommandSink_Event, GrooveComponents.IGrooveComponent {

        /// <summary>
        /// The row and column are shorts. The board constants give three rows and three columns, so
        /// a valid cell on either axis is 0, 1 or 2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        public virtual extern void GenerateMoveCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta, [In()] short i_Row, [In()] short i_Col);

        /// <summary>
        /// The player names are passed as BSTRs. They come back to listeners through the sink's
        /// OnStartGame in the same X-then-O order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void GenerateStartGameCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta, [In()] [MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In()] [MarshalAs(UnmanagedType.BStr)] string i_OPlayer);

        /// <summary>
        /// The reset is written into the supplied delta; it does not change the board directly.
        /// Listeners learn of it through OnReset on the command sink.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        public virtual extern void GenerateResetCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Initialize([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGroovePropertyList i_pIPropertyList);
        
        // Summary:
        // Client requests the GrooveView to start the new connections needed after the unconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void BeginComponentConnections();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ConnectToComponent([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGrooveComponent i_pIComponent, [In()] int i_ConnectionID);
        
        // Summary:
        // Client requests the GrooveView to end the new connections needed after the unconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EndComponentConnections();
        
        // Summary:
        // Return the name of the component that will be display to the user if they want
        // to bind to this component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string OpenName();
        
        // Summary:
        // Return the URL for use when a bind request is made.
        public virtual extern string BindableURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Return the URL for use when communicating the component back in a delta.
        public virtual extern string CanonicalURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Client informs the GrooveView of the impending unconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreUnconnectFromComponents();
        
        // Summary:
        // Unconnect from all outgoing connections.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UnconnectFromComponents();
        
        // Summary:
        // Terminate the component, releasing all resources.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Terminate();
        
        public virtual extern event IGrooveTicTacToeCommandSink_OnMoveEventHandler OnMove;
        
        public virtual extern event IGrooveTicTacToeCommandSink_OnStartGameEventHandler OnStartGame;
        
        public virtual extern event IGrooveTicTacToeCommandSink_OnResetEventHandler OnReset;
    }
    
    [Guid("388C85A5-76C0-11D4-80E6-00C04F682BA6")]
    public enum GrooveTicTacToePlayer {
        
        /// <summary>
        /// None has the value 0, so a default-initialised player field means no player. The value
        /// of O is 1 and X is 2.
        /// </summary>
        GrooveTicTacToePlayer_None,
        
        GrooveTicTacToePlayer_O,
        
        GrooveTicTacToePlayer_X,
    }
    
    /// <summary>
    /// The only member is Engine with the value 0, the same as the chess view's bind type.
    /// </summary>
    [Guid("74B18785-B60F-11D2-A5E8-00105A0D058F")]
    public enum GrooveTicTacToeViewBindType {
        
        GrooveTicTacToeViewBindType_Engine,
    }
    
    /// <summary>
    /// The coclass interface of GrooveTicTacToeViewClass: its default interface and its source
    /// interface's events.
    /// </summary>
    [Guid("54986000-83C7-11D2-A5D3-00105A0D058F")]
    [CoClass(typeof(GrooveTicTacToeViewClass))]
    [ComImport()]
    public interface GrooveTicTacToeView : IGrooveTicTacToeView, IGrooveTicTacToeViewSink_Event {
    }
    
    /// <summary>
    /// This view raises its events through IGrooveTicTacToeViewSink, while its game commands arrive
    /// through Move, Reset and StartGame.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("54986001-83C7-11D2-A5D3-00105A0D058F")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IGrooveTicTacToeViewSink))]
    [ComImport()]
    public class GrooveTicTacToeViewClass : GrooveTicTacToeView, IGrooveTicTacToeView, IGrooveTicTacToeViewSink_Event, GrooveComponents.IGrooveComponent {
        
        [DispId(0x60020000)]
        public virtual extern GrooveTicTacToeWinType GameState {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("GaldaNor.GrooveTicTacToeWinType")]
            get;
        }
        
        [DispId(0x60020001)]
        public virtual extern bool InGame {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Move takes the player explicitly, rather than working it out from the turn, along with a
        /// row and column from 0 to 2.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        public virtual extern void Move([In()] [ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player, [In()] short i_Row, [In()] short i_Col);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        public virtual extern void Reset();

        /// <summary>
        /// The X name comes first and the O name second, the same order as the engine's
        /// GenerateStartGameCommand.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        public virtual extern void StartGame([In()] [MarshalAs(UnmanagedType.BStr)] string i_PlayerX, [In()] [MarshalAs(UnmanagedType.BStr)] string i_PlayerO);
        
        // Summary:
        // Set a the instance of the GrooveTicTacToeView's IGroovePropertyList.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Initialize([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGroovePropertyList i_pIPropertyList);
        
        // Summary:
        // Startup the GrooveTicTacToeView component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void BeginComponentConnections();
        
        // Summary:
        // Make the wanted connctions for the GrooveTicTacToeView.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ConnectToComponent([In()] [MarshalAs(UnmanagedType.Interface)] GrooveComponents.IGrooveComponent i_pIComponent, [In()] int i_ConnectionID);
        
        // Summary:
        // Finish the startup of the GrooveTicTacToeView componenet.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EndComponentConnections();
        
        // Summary:
        // Return the name of the component that will be display to the user if they want
        // to bind to this component.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string OpenName();
        
        // Summary:
        // Return the URL for use when a bind request is made.
        public virtual extern string BindableURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Return the URL for use when communicating the component back in a Delta.
        public virtual extern string CanonicalURL
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [SpecialName]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        // Summary:
        // Inform the GrooveView of the impending disconnection.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreUnconnectFromComponents();
        
        // Summary:
        // Break the connection between the GrooveView and all other components.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UnconnectFromComponents();
        
        // Summary:
        // Release all resources used by the GrooveView.
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Terminate();
        
        public virtual extern event IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler OnPlayersChange;
    }
    
    [Guid("388C85A6-76C0-11D4-80E6-00C04F682BA6")]
    public enum GrooveTicTacToeWinType {
        
        /// <summary>
        /// New and InProgress come before Draw, and every value from Row0 onward names the line
        /// that won. A finished game with a winner therefore has a value of 3 or more.
        /// </summary>
        GrooveTicTacToeWinType_New,
        
        GrooveTicTacToeWinType_InProgress,
        
        GrooveTicTacToeWinType_Draw,
        
        GrooveTicTacToeWinType_Row0,
        
        GrooveTicTacToeWinType_Row1,
        
        GrooveTicTacToeWinType_Row2,
        
        GrooveTicTacToeWinType_Col0,
        
        GrooveTicTacToeWinType_Col1,
        
        GrooveTicTacToeWinType_Col2,
        
        /// <summary>
        /// Diag1 and Diag2 are the last two values. Any win type added after them would extend the
        /// winning-line range.
        /// </summary>
        GrooveTicTacToeWinType_Diag1,
        
        GrooveTicTacToeWinType_Diag2,
    }
    
    // Summary:
    // This the the IGrooveChessEngine's sink interface.
    [Guid("EF9AE771-8322-11D2-8904-00105A272DCF")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    [ComImport()]
    public interface IGrooveChessCommandSink {
        
        /// <summary>
        /// The array is passed by ref as a SAFEARRAY. Handlers read new positions from it rather
        /// than from a separate query.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPositionsChanged([In()] ref System.Array i_PositionArray);
    }
    
    // Summary:
    // This the the IGrooveChessEngine's sink interface.
    [ComVisible(false)]
    public delegate void IGrooveChessCommandSink_OnPositionsChangedEventHandler([In()] ref System.Array i_PositionArray);
    
    // Summary:
    // The .NET events of IGrooveChessCommandSink; IGrooveChessCommandSink_EventProvider connects them.
    [ComEventInterface(typeof(IGrooveChessCommandSink), typeof(IGrooveChessCommandSink_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface IGrooveChessCommandSink_Event {
        
        event IGrooveChessCommandSink_OnPositionsChangedEventHandler OnPositionsChanged;
    }
    
    // Summary:
    // This the the IGrooveChessEngine interface.
    [Guid("E1F9A6E2-831D-11D2-8904-00105A272DCF")]
    [TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
    [ComImport()]
    public interface IGrooveChessEngine {

        /// <summary>
        /// The DispIds here start at 0x60020001, while the class's own GenerateMoveCommand carries
        /// no DispId. Late-bound callers go by these values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void GenerateMoveCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta, [In()] [ComAliasName("GaldaNor.GrooveChessPiece")] GrooveChessPiece i_Piece, [In()] int i_Destination);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        void GenerateResetCommand([In()] [MarshalAs(UnmanagedType.Interface)] GrooveDynamicsMgr.IGrooveDelta i_pIDelta);
    }
    
    // Summary:
    // This is the interface used by the GrooveChessView user interface to the user to
    // control the visual convinences of the board.
    [Guid("E1F9A6E1-831D-11D2-8904-00105A272DCF")]
    [TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
    [ComImport()]
    public interface IGrooveChessView {
        
        // Summary:
        // Update the board locations by rotating all of the pieces to the right.  This is
        // for visual convinence only.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        void RotateRight();
        
        // Summary:
        // Update the board locations by rotating all of the pieces to the left.  This is
        // for visual convinence only.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void RotateLeft();
        
        // Summary:
        // Sets the board to the reset pieces location, AKA new board.
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        void ResetBoard();

        // Summary:
        // Undo a move on the board
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        void Undo();

        // Summary:
        // Redo a move on the board
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        void Redo();
    }
    
    // Summary:
    // This the the IGrooveTicTacToeEngine's sink interface.
    [Guid("2AB0E063-AFC3-11D2-A5E5-00105A0D058F")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    [ComImport()]
    public interface IGrooveTicTacToeCommandSink {

        /// <summary>
        /// The move array arrives together with the resulting win state and the player whose turn
        /// is next. Handlers can update the display from this one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnMove([In()] ref System.Array i_pMoveArray, [In()] [ComAliasName("GaldaNor.GrooveTicTacToeWinType")] GrooveTicTacToeWinType i_WinType, [In()] [ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_PlayerTurn);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnStartGame([In()] [MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In()] [MarshalAs(UnmanagedType.BStr)] string i_OPlayer);

        /// <summary>
        /// The reset sends the cleared move array, so listeners can redraw the board from it
        /// without a further query.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnReset([In()] ref System.Array i_pMoveArray);
    }
    
    // Summary:
    // This the the IGrooveTicTacToeEngine's sink interface.
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeCommandSink_OnMoveEventHandler([In()] ref System.Array i_pMoveArray, [In()] [ComAliasName("GaldaNor.GrooveTicTacToeWinType")] GrooveTicTacToeWinType i_WinType, [In()] [ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_PlayerTurn);
    
    // Summary:
    // This is the IGrooveTicTacToeEngine's sink interface.
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeCommandSink_OnStartGameEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In()] [MarshalAs(UnmanagedType.BStr)] string i_OPlayer);
    
    // Summary:
    // This the the IGrooveTicTacToeEngine's sink interface.
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeCommandSink_OnResetEventHandler([In()] ref System.Array i_pMoveArray);
    
    // Summary:
    // The .NET events of IGrooveTicTacToeCommandSink; IGrooveTicTacToeCommandSink_EventProvider connects them.
    [ComEventInterface(typeof(IGrooveTicTacToeCommandSink), typeof(IGrooveTicTacToeCommandSink_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface IGrooveTicTacToeCommandSink_Event {
        
        event IGrooveTicTacToeCommandSink_OnMoveEventHandler OnMove;
        
        event IGrooveTicTacToeCommandSink_OnStartGameEventHandler OnStartGame;
        
        event IGrooveTicTacToeCommandSink_OnResetEventHandler OnReset;
    }
    
    // Summary:
    // This is the IGrooveTicTacToeView's sink interface. Its IID is the one
    // IGrooveTicTacToeViewSink_EventProvider looks up.
    [Guid("DBCCFBA1-B2F1-11D3-816B-0050DA5F0829")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    [ComImport()]
    public interface IGrooveTicTacToeViewSink {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnPlayersChange([In()] [MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In()] [MarshalAs(UnmanagedType.BStr)] string i_OPlayer);
    }
    
    // Summary:
    // This is the IGrooveTicTacToeView's sink interface.
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string i_XPlayer, [In()] [MarshalAs(UnmanagedType.BStr)] string i_OPlayer);
    
    // Summary:
    // The .NET events of IGrooveTicTacToeViewSink; IGrooveTicTacToeViewSink_EventProvider connects them.
    [ComEventInterface(typeof(IGrooveTicTacToeViewSink), typeof(IGrooveTicTacToeViewSink_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface IGrooveTicTacToeViewSink_Event {
        
        event IGrooveTicTacToeViewSink_OnPlayersChangeEventHandler OnPlayersChange;
    }
    
}
