namespace GaldaNor
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    using GrooveDynamicsMgr;

    /// <summary>
    /// COM dual interface for the engine; the GUID and DispIds must match the registered type
    /// library, or early-bound and IDispatch calls will reach the wrong member.
    /// </summary>
    [ComImport, Guid("2AB0E061-AFC3-11D2-A5E5-00105A0D058F"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IGrooveTicTacToeEngine
    {
        /// <summary>
        /// Writes a move command into the supplied delta rather than changing the board directly.
        /// The row and column are shorts to match the COM signature.
        /// </summary>
        [DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateMoveCommand([In, MarshalAs(UnmanagedType.Interface)] IGrooveDelta i_pIDelta, [In] short i_Row, [In] short i_Col);
        /// <summary>
        /// The player names are marshaled as BSTRs. The X player is passed first, the O player
        /// second.
        /// </summary>
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateStartGameCommand([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta, [MarshalAs(UnmanagedType.BStr), In] string i_XPlayer, [MarshalAs(UnmanagedType.BStr), In] string i_OPlayer);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        void GenerateResetCommand([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta);
    }

    /// <summary>
    /// Kept out of COM; its parameter list mirrors GenerateMoveCommand so a handler can be bound to
    /// that call.
    /// </summary>
    [ComVisible(false)]
    public delegate void IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler([MarshalAs(UnmanagedType.Interface), In] IGrooveDelta i_pIDelta, [In] short i_Row, [In] short i_Col);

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
        event IGrooveTicTacToeEngine_GenerateMoveCommandEventHandler GenerateMoveCommand;
        event IGrooveTicTacToeEngine_GenerateStartGameCommandEventHandler GenerateStartGameCommand;
        event IGrooveTicTacToeEngine_GenerateResetCommandEventHandler GenerateResetCommand;
    }

    /// <summary>
    /// Game state interface. Its DispIds restart at 0x60020000 and overlap the engine's, which is
    /// valid only because each interface keeps its own dispatch table.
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
        /// <summary>
        /// Returns the current win state and fills the player out-parameter and a move array in one
        /// round trip.
        /// </summary>
        [DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("GaldaNor.GrooveTicTacToeWinType")]
        GrooveTicTacToeWinType OpenGame([Out, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] out GrooveTicTacToePlayer o_pPlayer, out Array o_pMoveArray);
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string OpenPlayerURL([In, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)]
        void RemoveMove([In] short i_Row, [In] short i_Col);
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        void Reset();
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
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        void Move([In, ComAliasName("GaldaNor.GrooveTicTacToePlayer")] GrooveTicTacToePlayer i_Player, [In] short i_Row, [In] short i_Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)]
        void Reset();
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall)]
        void StartGame([MarshalAs(UnmanagedType.BStr), In] string i_PlayerX, [MarshalAs(UnmanagedType.BStr), In] string i_PlayerO);
    }
}
