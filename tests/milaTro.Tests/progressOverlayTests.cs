/*
 * Tests progressOverlay at run time on a shown form and at design time through its smart tag. The
 * run-time test finds the overlay as the owner's first child control and checks its labels and
 * progress bar. It then changes Title and progressState and calls showOverlay again to confirm
 * that the same box is refreshed, and it calls hideOverlay twice. The design-time test hosts the
 * component on a DesignSurface and reads which member the change service reports.
 */
using System.ComponentModel.Design;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using milaTro.Windows.Forms;
using milaTro.Windows.Forms.Internal;
using Xunit;

namespace milaTro.Tests
{
    public class progressOverlayTests
    {
        // The box lies over the owner's controls with the given texts and progress, is
        // refreshed in place by a second showOverlay, and hideOverlay takes it away again.
        [Fact]
        public void showOverlay_coversOwnerAndHideOverlayLeavesIt()
        {
            using (Form owner = new Form { ClientSize = new Size(640, 400) })
            {
                TextBox field = new TextBox { Multiline = true, Dock = DockStyle.Fill };
                owner.Controls.Add(field);
                owner.Show();
                // With progressState Normal, percentDone 40 is expected to appear as a continuous
                // bar with value 40.
                progressOverlay po = new progressOverlay { Owner = owner, Title = "Unternehmen laden", Description = "Lese Haltestellen ...", progressState = ProgressBarState.Normal, percentDone = 40 };

                po.showOverlay();
                // The overlay must sit at index 0 of the owner's controls, which puts it in front
                // of the docked text box that was added earlier.
                Control box = owner.Controls[0];
                Assert.NotSame(field, box);
                Assert.True(box.Visible);
                // The overlay's bounds must lie entirely inside the owner's client area.
                Assert.True(owner.ClientRectangle.Contains(box.Bounds));
                Assert.Contains(box.Controls.OfType<Label>(), l => l.Text == "Unternehmen laden");
                Assert.Contains(box.Controls.OfType<Label>(), l => l.Text == "Lese Haltestellen ...");
                ProgressBar bar = box.Controls.OfType<ProgressBar>().Single();
                Assert.Equal(ProgressBarStyle.Continuous, bar.Style);
                Assert.Equal(40, bar.Value);

                po.Title = "Speichern";
                po.progressState = ProgressBarState.Indeterminate;
                po.showOverlay();
                // The same box and a count of two controls show that the second showOverlay
                // updated the existing overlay and added nothing.
                Assert.Same(box, owner.Controls[0]);
                Assert.Equal(2, owner.Controls.Count);
                // bar is the object read before the update, so Indeterminate has changed its style
                // in place to Marquee.
                Assert.Equal(ProgressBarStyle.Marquee, bar.Style);
                Assert.Contains(box.Controls.OfType<Label>(), l => l.Text == "Speichern");

                po.hideOverlay();
                Assert.Same(field, owner.Controls.Cast<Control>().Single());
                // A second hideOverlay with nothing shown must not throw; an exception would fail
                // the test.
                po.hideOverlay();
            }
        }

        // The smart tag, reached through the designer that the designer host attaches, sets
        // properties so that the host hears of the change, and lists its header and properties.
        [Fact]
        public void smartTag_setsThroughDesignerAndListsItems()
        {
            using (DesignSurface surface = new DesignSurface())
            {
                // A form as root component, as in the forms designer.
                surface.BeginLoad(typeof(Form));
                IDesignerHost host = (IDesignerHost)surface.GetService(typeof(IDesignerHost));
                progressOverlay po = (progressOverlay)host.CreateComponent(typeof(progressOverlay));
                progressOverlayActionList list = (progressOverlayActionList)((progressOverlayDesigner)host.GetDesigner(po)).ActionLists[0];
                string changedMember = null;
                ((IComponentChangeService)host.GetService(typeof(IComponentChangeService))).ComponentChanged += (s, e) => changedMember = e.Member.Name;

                list.Title = "Laden";
                Assert.Equal("Laden", po.Title);
                // Setting Title on the list must go through the designer, so the host reports the
                // Title member as changed.
                Assert.Equal("Title", changedMember);

                DesignerActionItemCollection items = list.GetSortedActionItems();
                Assert.IsType<DesignerActionHeaderItem>(items[0]);
                // After the header at index 0, the four property items must follow in exactly this
                // order.
                Assert.Equal(new[] { "Owner", "Symbol", "Title", "Description" },
                    items.OfType<DesignerActionPropertyItem>().Select(i => i.MemberName).ToArray());
                // The five items are the header plus the four properties.
                Assert.Equal(5, list.GetSortedActionItems().Count);
            }
        }
    }
}
