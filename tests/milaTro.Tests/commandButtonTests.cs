/*
 * Tests the commandButton control by drawing it into a bitmap and counting pixels in fixed
 * rectangles that pass a color test, then tests its click and its designer smart tag. The paint
 * test compares counts before and after Description and the icon are set, so the rectangles must
 * match where the control draws the text and the icon. The smart tag test hosts the button on a
 * DesignSurface, sets values through the action list and counts the host's change notifications.
 */
using System;
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using milaTro.Windows.Forms;
using milaTro.Windows.Forms.Internal;
using Xunit;

namespace milaTro.Tests
{
    public class commandButtonTests
    {
        // The button paints the description under its text and the chosen icon, and clicks
        // like a Button.
        [Fact]
        public void commandButton_paintsDescriptionAndIconAndClicks()
        {
            using (Form form = new Form { ClientSize = new Size(400, 100) })
            {
                // A white background keeps the description area bright, so the dark-pixel count
                // stays at zero until text is drawn there.
                commandButton button = new commandButton { Text = "Neues Unternehmen", BackColor = Color.White, Location = new Point(10, 10) };
                int clicks = 0;
                button.Click += (s, e) => clicks++;
                form.Controls.Add(button);
                form.Show();

                // Both areas are in the button's own coordinates, because count draws the control
                // at (0, 0); the icon area covers x 10 to 30, and the description area starts to
                // its right at x 38.
                Rectangle descriptionArea = new Rectangle(38, 36, 250, 16);
                Rectangle iconArea = new Rectangle(10, 12, 20, 20);
                Assert.Equal(0, count(button, descriptionArea, c => c.GetBrightness() < 0.5f));
                // Of the 400 pixels in the 20 by 20 icon area, more than 20 must be strongly green
                // with the default icon.
                Assert.True(count(button, iconArea, c => c.G > 120 && c.R < 80 && c.B < 100) > 20);

                button.Description = "Legt ein leeres Unternehmen an.";
                button.commandButtonIcon = commandButtonIcons.Shield;
                Assert.True(count(button, descriptionArea, c => c.GetBrightness() < 0.5f) > 20);
                // After the switch to Shield, no strongly green pixel may remain, and at least 11
                // must be yellowish: high red and green, low blue.
                Assert.Equal(0, count(button, iconArea, c => c.G > 120 && c.R < 80 && c.B < 100));
                Assert.True(count(button, iconArea, c => c.R > 200 && c.G > 160 && c.B < 100) > 10);

                button.PerformClick();
                Assert.Equal(1, clicks);
            }
        }

        // Its smart tag sets Description and the icon through the designer and lists them.
        [Fact]
        public void smartTag_setsThroughDesignerAndListsItems()
        {
            using (DesignSurface surface = new DesignSurface())
            {
                // A form as root component, as in the forms designer.
                surface.BeginLoad(typeof(Form));
                IDesignerHost host = (IDesignerHost)surface.GetService(typeof(IDesignerHost));
                commandButton button = (commandButton)host.CreateComponent(typeof(commandButton));
                // The designer that the host attached to the button exposes the action list as its
                // first entry, and the test sets the properties on that list, not on the button.
                commandButtonDesignerActionList list = (commandButtonDesignerActionList)((commandButtonDesigner)host.GetDesigner(button)).ActionLists[0];
                int changes = 0;
                ((IComponentChangeService)host.GetService(typeof(IComponentChangeService))).ComponentChanged += (s, e) => changes++;

                list.Description = "Beschreibung";
                list.commandButtonIcon = commandButtonIcons.Shield;
                Assert.Equal("Beschreibung", button.Description);
                Assert.Equal(commandButtonIcons.Shield, button.commandButtonIcon);
                // Two settings must produce exactly two ComponentChanged events, one for each
                // property.
                Assert.Equal(2, changes);
                Assert.Equal(new[] { "Text", "Description", "commandButtonIcon" },
                    list.GetSortedActionItems().OfType<DesignerActionPropertyItem>().Select(i => i.MemberName).ToArray());
            }
        }

        /// <summary>
        /// Draws the whole control into a bitmap of its own size and counts the pixels inside area
        /// that match; the area must lie within the control, or GetPixel throws.
        /// </summary>
        private static int count(Control control, Rectangle area, Func<Color, bool> match)
        {
            using (Bitmap bmp = new Bitmap(control.Width, control.Height))
            {
                control.DrawToBitmap(bmp, new Rectangle(0, 0, control.Width, control.Height));
                int n = 0;
                for (int x = area.Left; x < area.Right; x++)
                    for (int y = area.Top; y < area.Bottom; y++)
                        if (match(bmp.GetPixel(x, y)))
                            n++;
                return n;
            }
        }
    }
}
