using System;
using System.Diagnostics;
using System.Windows.Forms;
using System.Drawing;
using System.Reflection;
using System.Runtime.InteropServices;

using milaTro.Windows.Forms.Internal;

namespace milaTro.Windows.Forms{
    /// <summary>Displays a message with advanced formatting features that the regular .NET Framework MessageBox does not support.
    /// </summary>
    /// <remarks>messageBoxEx automatically detects whether the application is running under Windows Vista or later. In that case, a TaskDialog is displayed instead of a MessageBox.
    /// </remarks>
    public static class messageBoxEx{
        
        #region "Overloads"
        
        
        /// <summary>Displays a message with advanced formatting features that the regular .NET Framework MessageBox does not support.
        /// </summary>
        /// <param name="Owner">Sets the window owner of the TaskDialog.</param>
        /// <param name="Title">The Title of the TaskDialog.</param>
        /// <param name="mainInstruction">Main instruction provided to the user.</param>
        /// <param name="Content">Text shown below the main instruction.</param>
        /// <param name="Buttons">Buttons used. Possible values: OK, YesNo, YesNoCancel, OKCancel, RetryCancel.</param>
        /// <param name="Icon">Icon used. Possible values: Hand, Warning, Question, Information.</param>
        /// <returns>The  DialogResult value depending on the user's input.</returns>
        /// <remarks>If the execution environment is Windows Vista or later, the messageBoxEx automatically changes to a TaskDialog; otherwise a regular MessageBox appears.</remarks>
        public static DialogResult Show(IWin32Window Owner, string Title, string mainInstruction, string Content, MessageBoxButtons Buttons, MessageBoxIcon Icon){
            // Only the version flag picks the path, so the same call can show different dialogs,
            // and accept different button sets, on different machines.
            if (nativeMethods.isVistaOrGreater == true){
                return messageBoxEx.showTaskDialog(Owner, Title, mainInstruction, Content, Buttons, Icon);
            } else{
                return messageBoxEx.showClassicMessageBox(Owner, Title, mainInstruction, Content, Buttons, Icon);
            }
        }
        #endregion
        
        #region "Internal methods"
        /// <summary>
        /// An empty or null main instruction adds no blank lines, so the body is just Content.
        /// Otherwise "Saved" and "Done" become "Saved", an empty line, then "Done".
        /// </summary>
        private static DialogResult showClassicMessageBox(IWin32Window Owner, string Title, string mainInstruction, string Content, MessageBoxButtons Buttons, MessageBoxIcon Icon){
            // show a clasic MessageBox
            // create the string to show as message body
            return MessageBox.Show(Owner, mainInstruction + (String.IsNullOrEmpty(mainInstruction) ? string.Empty : Environment.NewLine + Environment.NewLine) + Content, Title, Buttons, Icon);
        }
        private static DialogResult showTaskDialog(IWin32Window Owner, string Title, string mainInstruction, string Content, MessageBoxButtons Buttons, MessageBoxIcon Icon){
            // convert MessageBoxButtons to TaskDialog's system.IntPtr
            // default OK button (common to all buttons set)
            System.IntPtr TDButtons = new IntPtr(1);
            // convert into hex an int for each value
            switch (Buttons){
                // AbortRetryIgnore is not supported by TaskDialog
                case MessageBoxButtons.AbortRetryIgnore:
                    // The classic path accepts AbortRetryIgnore, but on this path it throws.
                    // Callers must avoid that set whenever the task dialog is used.
                    throw new InvalidOperationException();
                // OK button
                case MessageBoxButtons.OK:
                    // set value with constant hex value
                    TDButtons = new IntPtr(0x0001);
                    break;
                case MessageBoxButtons.OKCancel:
                    // set value with constant hex value
                    TDButtons = new IntPtr(0x0001 | 0x0008);
                    break;
                case MessageBoxButtons.RetryCancel:
                    // set value with constant hex value
                    TDButtons = new IntPtr(0x0010 | 0x0008);
                    break;
                case MessageBoxButtons.YesNo:
                    // set value with constant hex value
                    TDButtons = new IntPtr(0x0002 | 0x0004);
                    break;
                case MessageBoxButtons.YesNoCancel:
                    // set value with constant hex value
                    TDButtons = new IntPtr(0x0002 | 0x0004 | 0x0008);
                    break;
            }
            // convert MessageBoxIcons to TaskDialog's int representation
            int TDIcon = 0;
            // convert into hex an int for each value
            switch (Icon){
                // Question has no entry of its own here and gets the same value as Asterisk.
                case MessageBoxIcon.Question:
                    // set value with constant hex value
                    TDIcon = 0xFFFD;
                    break;
                // Information shares its enum value with Asterisk, so it also lands here.
                case MessageBoxIcon.Asterisk:
                    // set value with constant hex value
                    // value is the same as TaskDialogICon.Information
                    TDIcon = 0xFFFD;
                    break;
                // Error and Stop share their enum value with Hand, so they land here too.
                case MessageBoxIcon.Hand:
                    // set value with constant hex value
                    // value is the same as TaskDialogIcon.Error
                    TDIcon = 0xFFFE;
                    break;
                // Warning shares its enum value with Exclamation.
                case MessageBoxIcon.Exclamation:
                    // set value with constant hex value
                    // value is the same as TaskDialogICon.Warning
                    TDIcon = 0xFFFF;
                    break;
                // Any other icon, including None, shows no icon.
                default:
                    // set value with no Icon
                    TDIcon = 0;
                    break;
            }
            System.IntPtr Pointer;
            // define TaskDialogOwner
            if (Owner == null || Owner.Handle == System.IntPtr.Zero){
                Pointer = Process.GetCurrentProcess().MainWindowHandle;
            } else{
                Pointer = Owner.Handle;
            }
            int pnButton;
            // Only pnButton is read after this call.
            nativeMethods.TaskDialog(Pointer, System.IntPtr.Zero, Title, mainInstruction, Content, TDButtons, TDIcon, out pnButton);
            // convert int to DialogResult as:
            switch (pnButton){
                // The ids below follow the Win32 button ids, so 1 is OK, 2 Cancel, 4 Retry, 6 Yes
                // and 7 No.
                case 2:
                    // user clicked Cancel
                    return DialogResult.Cancel;
                case 7:
                    //user clicked No
                    return DialogResult.No;
                // 0 and any id not listed below both yield None, so callers cannot tell them
                // apart.
                case 0:
                    return DialogResult.None;
                case 1:
                    return DialogResult.OK;
                case 4:
                    // user clicked Retry
                    return DialogResult.Retry;
                case 6:
                    return DialogResult.Yes;
                default:
                    // return the default DialogResult.None
                    return DialogResult.None;
            }
        }

        #endregion
    }
}
