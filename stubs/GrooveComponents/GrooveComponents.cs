// Stand-in for Groove's GrooveComponents type library (not served by any registry): only the types and
// members this project's files use (GaldaNor's coclasses and AxGaldaNor's AxGrooveChessView).
namespace GrooveComponents
{
    // Passed through to Initialize and SetUIProperties only.
    public interface IGroovePropertyList
    {
    }

    public interface IGrooveComponent
    {
        void Initialize(IGroovePropertyList i_pIPropertyList);
        void BeginComponentConnections();
        void ConnectToComponent(IGrooveComponent i_pIComponent, int i_ConnectionID);
        void EndComponentConnections();
        string OpenName();
        string BindableURL { get; }
        string CanonicalURL { get; }
        void PreUnconnectFromComponents();
        void UnconnectFromComponents();
        void Terminate();
    }

    // Only listed among GrooveChessViewClass's interfaces; nothing calls through it.
    public interface IGrooveUIComponent
    {
    }
}
