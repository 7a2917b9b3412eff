/*
 * Event data holding the switch button's new state, set once by an internal constructor.
 */
using System;

namespace milaTro.Windows.Forms
{
    public class switchButtonStateChangedEventArgs : EventArgs
    {
        internal switchButtonStateChangedEventArgs (switchButtonStates newState) {
            State = newState;
        }

        public switchButtonStates State { get; private set; }
    }
}
