/*
 * Shows a fixed text in the words box and counts regex matches of the search input across it,
 * listing the line number of each match in resultline. lineslist holds the text with an empty
 * entry at index 0, so every loop starts at 1 and indexes read as 1-based line numbers. The search
 * button is enabled only while the input box is non-empty.
 */
using System;
using System.Collections.Generic;
using System.Text.RegularExpressions;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;

namespace Text
{
    /// <summary>
    /// Логика взаимодействия для MainWindow.xaml
    /// </summary>
    public partial class MainWindow : Window
    {
        public List<string> lineslist = new List<string>();
        public MainWindow()
        {
            InitializeComponent();
            // Placeholder so that each index equals its shown line number, for example "порога."
            // is index 8.
            lineslist.Add("");
            lineslist.Add("Мы решили взять бездомную собаку. Мы");
            lineslist.Add("привели ее в квартиру. Вначале собака");
            lineslist.Add("озиралась испуганными глазами, жалась, но");
            lineslist.Add("постепенно она стала понимать, что мы ей");
            lineslist.Add("не желаем зла. Мы ее искупали в ванне,");
            lineslist.Add("затем накормили собаку, постелили ей");
            lineslist.Add("коврик около двери. Она спокойно легла у");
            lineslist.Add("порога.");
            for (int i = 1; i < lineslist.Count; i++)
            {
                words.Text += lineslist[i] + "\n";
            }
        }

        public void findline_TextChanged(object sender, System.Windows.Controls.TextChangedEventArgs e)
        {
            if (findline.Text != "") find.IsEnabled = true;
            else find.IsEnabled = false;
        }

        public void find_Click(object sender, RoutedEventArgs e)
        {
            resultline.Text = "";
            int wordCount = 0;
            string tmpfind = findline.Text;
            // Clearing the box raises findline_TextChanged, which disables the button until new
            // text is typed.
            findline.Text= "";
            // Input is used as a regex pattern, so characters like "." or "(" act as syntax; an
            // invalid pattern, such as an unbalanced "(", is reported as no matches.
            Regex reg;
            try
            {
                reg = new Regex(tmpfind);
            }
            catch (ArgumentException)
            {
                resultline.Text += String.Format("Слово встретилось в тексте {0} раз(а)\n", wordCount);
                return;
            }
            for (int i = 1; i < lineslist.Count; i++)
            {
                MatchCollection mc = reg.Matches(lineslist[i]);
                foreach (var v in mc)
                {
                    if (v != null)
                    {
                        wordCount++;
                        resultline.Text += String.Format("{0} строка\n", i);
                    }
                }
            }
            resultline.Text += String.Format("Слово встретилось в тексте {0} раз(а)\n", wordCount);
        }
    }
}
