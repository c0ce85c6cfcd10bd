/*
 * Raises the tic-tac-toe view's players-change event by hand through its event multicaster, so the
 * printing handler runs without a live control. Only then does it try to create the real ActiveX
 * control and start a game.
 */
using System;
using System.Windows.Forms;
using AxGaldaNor;

namespace Example
{
    internal static class GaldaNorExample
    {
        public static void Run()
        {
            var view = new AxGrooveTicTacToeView();
            view.OnPlayersChange += (sender, e) =>
                Console.WriteLine("GaldaNor: OnPlayersChange from " + sender.GetType().Name + ": X = " + e.i_XPlayer + ", O = " + e.i_OPlayer);

            // The view's event multicaster is what the tic-tac-toe ActiveX control calls back when
            // the players change.
            new AxGrooveTicTacToeViewEventMulticaster(view).OnPlayersChange("Ann", "Bob");

            // Just these two exception types are caught. Main calls the examples in turn, so any
            // other exception leaves Run and skips the examples after this one.
            try
            {
                view.CreateControl();
                // Reached only when CreateControl returned without throwing.
                view.StartGame("Ann", "Bob");
                Console.WriteLine("GaldaNor: the tic-tac-toe view control was created.");
            }
            catch (Exception ex) when (ex is NotSupportedException || ex is AxHost.InvalidActiveXStateException)
            {
                Console.WriteLine("GaldaNor: the tic-tac-toe view control can't be created here (" + ex.GetType().Name + "): no ActiveX under Mono.");
            }
        }
    }
}
