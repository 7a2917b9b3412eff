/*
 * Drives a Wizard through its on-screen buttons, found by caption, using two pages of a test
 * subclass whose validity and data the test controls. The test follows Next on an invalid page,
 * Next on a valid page, Back, and finishing on the last page. Along the way it records each new
 * page that pageChanged reports and checks which page is placed on the form.
 */
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using milaTro.Windows.Forms.Aero;
using Xunit;

namespace milaTro.Tests
{
    public class wizardTests
    {
        private class testPage : wizardPage
        {
            /// <summary>
            /// Returned by validatePage; the first page starts with false so that Next is refused.
            /// </summary>
            public bool valid = true;
            public Dictionary<object, object> given;
            public Dictionary<object, object> data = new Dictionary<object, object>();

            public override bool validatePage() { return valid; }
            /// <summary>
            /// Keeps a copy of the data handed in, so the test sees its contents at the time of the
            /// call.
            /// </summary>
            public override void setData(Dictionary<object, object> Data) { given = new Dictionary<object, object>(Data); }
            public override Dictionary<object, object> getData() { return data; }
        }

        // The wizard's buttons, as the user sees them.
        private static Button button(Wizard wizard, string text)
        {
            // Buttons are searched one level below the form, inside its direct child controls;
            // Single fails if no button or more than one button has the caption.
            return wizard.Controls.Cast<Control>().SelectMany(c => c.Controls.OfType<Button>()).Single(b => b.Text == text);
        }

        // Next stays on a page that is not valid; on a valid one the page's data reaches the
        // next page, each change raises pageChanged, Back goes back, and Next on the last page
        // ("Fertig stellen") gathers its data and closes with OK.
        [Fact]
        public void next_refusesInvalidPage_handsDataOn_raisesEvent()
        {
            testPage first = new testPage { pageTitle = "Linie", valid = false };
            first.data["linie"] = "5";
            testPage second = new testPage { pageTitle = "Ziel" };
            second.data["ziel"] = "Bahnhof";
            wizardPageCollectionItem item1 = new wizardPageCollectionItem(first);
            wizardPageCollectionItem item2 = new wizardPageCollectionItem(second);

            using (Wizard wizard = new Wizard())
            {
                wizard.Pages.Add(item1);
                wizard.Pages.Add(item2);
                List<wizardPageCollectionItem> changes = new List<wizardPageCollectionItem>();
                wizard.pageChanged += (s, e) => changes.Add(e.newPage);
                wizard.Show();
                // Showing the wizard sets Host on every page and raises pageChanged once for the
                // first page.
                Assert.Same(wizard, first.Host);
                Assert.Same(wizard, second.Host);
                Assert.Equal(new[] { item1 }, changes);
                Assert.False(button(wizard, "< Zurück").Enabled);

                button(wizard, "Weiter >").PerformClick();
                // A refused Next raises no event, hands no data to the second page and leaves that
                // page off the form.
                Assert.Single(changes);
                Assert.Null(second.given);
                Assert.Null(second.FindForm());

                first.valid = true;
                button(wizard, "Weiter >").PerformClick();
                Assert.Equal(new[] { item1, item2 }, changes);
                Assert.Same(wizard, second.FindForm());
                Assert.Null(first.FindForm());
                // The second page received the first page's "linie" entry through setData.
                Assert.Equal("5", second.given["linie"]);
                Assert.True(button(wizard, "< Zurück").Enabled);

                button(wizard, "< Zurück").PerformClick();
                // Back also raises pageChanged, here with the first page.
                Assert.Equal(new[] { item1, item2, item1 }, changes);
                Assert.Same(wizard, first.FindForm());

                button(wizard, "Weiter >").PerformClick();
                // On the last page, the Next button's caption reads "Fertig stellen".
                button(wizard, "Fertig stellen").PerformClick();
                Assert.Equal(DialogResult.OK, wizard.DialogResult);
                // Data holds entries from both pages: "ziel" from the last page, gathered on
                // finishing, and "linie" from the first.
                Assert.Equal("Bahnhof", wizard.Data["ziel"]);
                Assert.Equal("5", wizard.Data["linie"]);
            }
        }
    }
}
