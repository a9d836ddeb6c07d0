Namespace Miteren.Matrix.Kabbala

''' <summary>
''' Provides a globally accessible collection of predefined TreePathLink instances
''' representing the 22 Paths of the KabbalahTree.
''' 
''' These links define all valid connections between Sefirot as specified in the
''' traditional Kabbalah Tree of Life structure and are used to construct the
''' adjacency graph and symbolic topology.
''' 
''' This collection is immutable and shared across the system to ensure
''' consistent path definitions during runtime math simulations, visualizations,
''' and therapeutic analysis.
''' 
''' Each entry includes:
''' - The associated TreePath enum value (e.g., Aleph, Bet, Gimel...)
''' - The source and target Sefirot
''' 
''' Usage:
'''     Dim path = TreeOfLifeLinks.Links(0) ' Returns Aleph: Keter -> Chokhmah
''' </summary>
Public Module TreeOfLifeLinks
    ''' <summary>
    ''' Order is fixed: callers index by position, and index 0 is Aleph. Each path appears once, in
    ''' one direction only. All 22 joins pair two different points, no pair repeats, and every one
    ''' of the ten points appears. TreeOfLifeAdjacency builds both directions from this array, so a
    ''' change here changes reachability and IsConnected. ReadOnly fixes the array reference only,
    ''' not its elements.
    ''' </summary>
    Public ReadOnly Links As TreePathLink() = {
        New TreePathLink(TreePath.Aleph, Sefirah.Keter, Sefirah.Chokhmah),
        New TreePathLink(TreePath.Bet, Sefirah.Keter, Sefirah.Binah),
        New TreePathLink(TreePath.Gimel, Sefirah.Keter, Sefirah.Tiferet),
        New TreePathLink(TreePath.Dalet, Sefirah.Chokhmah, Sefirah.Binah),
        New TreePathLink(TreePath.He, Sefirah.Chokhmah, Sefirah.Tiferet),
        New TreePathLink(TreePath.Vav, Sefirah.Chokhmah, Sefirah.Chesed),
        New TreePathLink(TreePath.Zayin, Sefirah.Binah, Sefirah.Tiferet),
        New TreePathLink(TreePath.Chet, Sefirah.Binah, Sefirah.Gevurah),
        New TreePathLink(TreePath.Tet, Sefirah.Chesed, Sefirah.Gevurah),
        New TreePathLink(TreePath.Yod, Sefirah.Chesed, Sefirah.Tiferet),
        New TreePathLink(TreePath.Kaf, Sefirah.Chesed, Sefirah.Netzach),
        New TreePathLink(TreePath.Lamed, Sefirah.Gevurah, Sefirah.Tiferet),
        New TreePathLink(TreePath.Mem, Sefirah.Gevurah, Sefirah.Hod),
        New TreePathLink(TreePath.Nun, Sefirah.Tiferet, Sefirah.Netzach),
        New TreePathLink(TreePath.Samekh, Sefirah.Tiferet, Sefirah.Yesod),
        New TreePathLink(TreePath.Ayin, Sefirah.Tiferet, Sefirah.Hod),
        New TreePathLink(TreePath.Pe, Sefirah.Netzach, Sefirah.Hod),
        New TreePathLink(TreePath.Tsadi, Sefirah.Netzach, Sefirah.Yesod),
        New TreePathLink(TreePath.Qof, Sefirah.Netzach, Sefirah.Malkuth),
        New TreePathLink(TreePath.Resh, Sefirah.Hod, Sefirah.Yesod),
        New TreePathLink(TreePath.Shin, Sefirah.Hod, Sefirah.Malkuth),
        New TreePathLink(TreePath.Tav, Sefirah.Yesod, Sefirah.Malkuth)
    }
End Module
End Namespace
