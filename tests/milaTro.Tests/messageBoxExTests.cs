using System;
using System.Reflection;
using System.Windows.Forms;
using milaTro.Windows.Forms;
using Xunit;

// WinForms under Mono keeps one message queue per thread; the tests run one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace milaTro.Tests
{
    public class messageBoxExTests
    {
        // Off Windows the classic MessageBox comes up; its body is the instruction, a blank
        // line and the content, and without an instruction just the content.
        [Fact]
        public void Show_buildsClassicBody()
        {
            Assert.Equal("Gespeichert" + Environment.NewLine + Environment.NewLine + "Die Datei wurde geschrieben.",
                showAndRead("Gespeichert", "Die Datei wurde geschrieben."));
            Assert.Equal("Die Datei wurde geschrieben.", showAndRead("", "Die Datei wurde geschrieben."));
        }

        private static string showAndRead(string mainInstruction, string content)
        {
            string body = null;
            using (Timer closer = new Timer { Interval = 100 })
            {
                closer.Tick += (s, e) =>
                {
                    foreach (Form f in Application.OpenForms)
                    {
                        if (f.Text == "milaTro-Test")
                        {
                            closer.Stop();
                            // Mono's message box form keeps the body it paints in this field.
                            body = (string)f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(f);
                            f.Close();
                            return;
                        }
                    }
                };
                closer.Start();
                messageBoxEx.Show(null, "milaTro-Test", mainInstruction, content, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            return body;
        }
    }
}
