/*
 * COM interop declarations for a tic-tac-toe engine, a game and a view, plus fixed numeric codes
 * for boards, players, results and chess pieces. Each engine method takes an IGrooveDelta with a
 * move or the two player names. The delegates and the event interface mirror those three methods
 * one for one, so the same calls can also arrive as .NET events. The game interface stores moves,
 * per-player URLs and the result. The view exposes the current state and starts, resets or plays
 * games.
 */
namespace GaldaNor
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    using GrooveDynamicsMgr;

    /// <summary>
    /// ComImport plus this Guid binds the interface to an existing COM interface by its IID. For
    /// such interfaces the declaration order defines the vtable layout, so reordering or inserting
    /// members breaks early-bound calls.
    /// </summary>
    [ComImport, Guid("2AB0E061-AFC3-11D2-A5E5-00105A0D058F"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGrooveTicTacToeEngine
    {
        /// <summary>
        /// InternalCall with no body means the runtime forwards the call to the COM object. The
        /// DispId values identify members for late-bound IDispatch calls and must stay unchanged.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateMoveCommand([In, MarshalAs(UnmanagedType.Interface)] IGrooveDelta i_pIDelta, [In] short i_Row, [In] short i_Col);
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateStartGameCommand([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta, [MarshalAs(UnmanagedType.BStr), In] string i_XPlayer, [MarshalAs(UnmanagedType.BStr), In] string i_OPlayer);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        void GenerateResetCommand([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta);
    }

    /// <summary>
    /// The parameter list and marshaling match GenerateMoveCommand exactly, so a handler receives
    /// the same delta, row and column that the engine method receives.
    /// </summary>
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta, [In] short i_Row, [In] short i_Col);

    /// <summary>
    /// The X player's name comes before the O player's, in the same order as the engine method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta, [MarshalAs(UnmanagedType.BStr), In] string i_XPlayer, [MarshalAs(UnmanagedType.BStr), In] string i_OPlayer);

    [ComVisible(false)]
    public delegate void IGrooveTicTacToeEngine_GenerateResetCommandEventHandler([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta);

    /// <summary>
    /// The .NET events of IGrooveTicTacToeEngine as a source interface (GrooveTicTacToeEngineClass
    /// names it in ComSourceInterfaces); IGrooveTicTacToeEngine_EventProvider connects them.
    /// </summary>
    [ComEventInterface(typeof(IGrooveTicTacToeEngine), typeof(IGrooveTicTacToeEngine_EventProvider)), TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public interface IGrooveTicTacToeEngine_Event
    {
        /// <summary>
        /// Each event reuses its engine method's name and the delegate with the matching signature.
        /// </summary>
        event IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler GenerateMoveCommand;
        event IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler GenerateStartGameCommand;
        event IGrooveTicTacToeEngine_GenerateResetCommandEventHandler GenerateResetCommand;
    }

    /// <summary>
    /// The game object holds the moves, the result and per-player URLs, all addressed by row,
    /// column or player.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("F4E99C21-BD58-11D2-A5EA-00105A0D058F"), ComImport]
    public interface IGrooveTicTacToeGame
    {
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        void AddMove([In] short i_Row, [In] short i_Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        [return: ComAliasName("GaldaNor.GrooveTicTacToeWinType")]
        GrooveTicTacToeWinType GetGameState();
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("GaldaNor.GrooveTicTacToeWinType")]
        GrooveTicTacToeWinType OpenGame([Out, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] out GrooveTicTacToePlayer o_pPlayer, out Array o_pMoveArray);
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string OpenPlayerURL([In, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player);
        /// <summary>
        /// RemoveMove takes the same row and column pair as AddMove.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)]
        void RemoveMove([In] short i_Row, [In] short i_Col);
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        void Reset();
        /// <summary>
        /// SetGameState writes the value that GetGameState returns, so callers can set a result
        /// directly instead of having it derived from moves.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        void SetGameState([In, ComAliasName("GaldaNor.GrooveTicTacToeWinType")] GrooveTicTacToeWinType i_GameState);
        [DispId(0x60020007), MethodImpl(MethodImplOptions.InternalCall)]
        void SetPlayerURL([In, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player, [MarshalAs(UnmanagedType.BStr), In] string i_URL);
    }

    /// <summary>
    /// The view's first two dispatch slots, 0x60020000 and 0x60020001, are the read-only
    /// GameState and InGame properties that AxGrooveTicTacToeView reads.
    /// </summary>
    [Guid("54986000-83C7-11D2-A5D3-00105A0D058F"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGrooveTicTacToeView
    {
        [DispId(0x60020000)]
        GrooveTicTacToeWinType GameState { [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("GaldaNor.GrooveTicTacToeWinType")] get; }
        [DispId(0x60020001)]
        bool InGame { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Unlike the engine's GenerateMoveCommand, Move names the player explicitly along with the
        /// cell.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        void Move([In, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player, [In] short i_Row, [In] short i_Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)]
        void Reset();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall)]
        void StartGame([MarshalAs(UnmanagedType.BStr), In] string i_PlayerX, [MarshalAs(UnmanagedType.BStr), In] string i_PlayerO);
    }

    /// <summary>
    /// Black piece codes are the white codes plus 0x10, for example WhiteQueen 1 becomes BlackQueen
    /// 0x11 and WhitePawn8 15 becomes BlackPawn8 0x1f. Bit 0x10 therefore marks a black piece. The
    /// First and Last members duplicate piece values, so ToString on 0 may return any of the names
    /// that share it. Valid codes are below GrooveChessPiece_FirstInvalid, 0x20.
    /// </summary>
    public enum tagGrooveChessPiece
    {
        ChessBlackBishop1 = 0x12,
        ChessBlackBishop2 = 0x13,
        ChessBlackFirst = 0x10,
        ChessBlackKing = 0x10,
        ChessBlackKnight1 = 20,
        ChessBlackKnight2 = 0x15,
        ChessBlackLast = 0x1f,
        ChessBlackPawn1 = 0x18,
        ChessBlackPawn2 = 0x19,
        ChessBlackPawn3 = 0x1a,
        ChessBlackPawn4 = 0x1b,
        ChessBlackPawn5 = 0x1c,
        ChessBlackPawn6 = 0x1d,
        ChessBlackPawn7 = 30,
        ChessBlackPawn8 = 0x1f,
        ChessBlackQueen = 0x11,
        ChessBlackRook1 = 0x16,
        ChessBlackRook2 = 0x17,
        ChessWhiteBishop1 = 2,
        ChessWhiteBishop2 = 3,
        ChessWhiteFirst = 0,
        ChessWhiteKing = 0,
        ChessWhiteKnight1 = 4,
        ChessWhiteKnight2 = 5,
        ChessWhiteLast = 15,
        ChessWhitePawn1 = 8,
        ChessWhitePawn2 = 9,
        ChessWhitePawn3 = 10,
        ChessWhitePawn4 = 11,
        ChessWhitePawn5 = 12,
        ChessWhitePawn6 = 13,
        ChessWhitePawn7 = 14,
        ChessWhitePawn8 = 15,
        ChessWhiteQueen = 1,
        ChessWhiteRook1 = 6,
        ChessWhiteRook2 = 7,
        GrooveChessPiece_First = 0,
        GrooveChessPiece_FirstInvalid = 0x20,
        GrooveChessPiece_Last = 0x1f
    }

    public enum tagGrooveChessViewBindType
    {
        /// <summary>
        /// This is the only member, so its value is 0.
        /// </summary>
        GrooveChessViewBindType_Engine
    }

    /// <summary>
    /// A 3-by-3 board gives 9 cells.
    /// </summary>
    public enum tagGrooveTicTacToeBoardConstant
    {
        GrooveTicTacToeBoardConstant_NumCols = 3,
        GrooveTicTacToeBoardConstant_NumRows = 3
    }

    /// <summary>
    /// The values run from 0 to 7 without gaps or repeats; they are declared alphabetically rather
    /// than in value order.
    /// </summary>
    public enum tagGrooveTicTacToeCodeConnectionType
    {
        GrooveTicTacToeCodeConnectionType_GameButton = 4,
        GrooveTicTacToeCodeConnectionType_PlayerOButton = 7,
        GrooveTicTacToeCodeConnectionType_PlayerOLabel = 1,
        GrooveTicTacToeCodeConnectionType_PlayerOMenu = 3,
        GrooveTicTacToeCodeConnectionType_PlayerXButton = 6,
        GrooveTicTacToeCodeConnectionType_PlayerXLabel = 0,
        GrooveTicTacToeCodeConnectionType_PlayerXMenu = 2,
        GrooveTicTacToeCodeConnectionType_View = 5
    }

    /// <summary>
    /// The values are implicit: None is 0, O is 1 and X is 2.
    /// </summary>
    public enum tagGrooveTicTacToePlayer
    {
        GrooveTicTacToePlayer_None,
        GrooveTicTacToePlayer_O,
        GrooveTicTacToePlayer_X
    }

    public enum tagGrooveTicTacToeViewBindType
    {
        GrooveTicTacToeViewBindType_Engine
    }

    /// <summary>
    /// 0 to 2 mark a new, running or drawn game, and 3 or more marks a completed line. Rows take 3
    /// to 5, columns 6 to 8 and diagonals 9 and 10, so Row1 4 minus 3 gives row 1 and Col2 8 minus
    /// 6 gives column 2. The value records which line was completed, not which player won.
    /// </summary>
    public enum tagGrooveTicTacToeWinType
    {
        GrooveTicTacToeWinType_Col0 = 6,
        GrooveTicTacToeWinType_Col1 = 7,
        GrooveTicTacToeWinType_Col2 = 8,
        GrooveTicTacToeWinType_Diag1 = 9,
        GrooveTicTacToeWinType_Diag2 = 10,
        GrooveTicTacToeWinType_Draw = 2,
        GrooveTicTacToeWinType_InProgress = 1,
        GrooveTicTacToeWinType_New = 0,
        GrooveTicTacToeWinType_Row0 = 3,
        GrooveTicTacToeWinType_Row1 = 4,
        GrooveTicTacToeWinType_Row2 = 5
    }
}
