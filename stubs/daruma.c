/* Stand-in for the Daruma framework DLL (DarumaFrameWork.dll), its one called member:
   iImprimirTexto_DUAL_DarumaFramework writes the text to the file "DarumaFramework" in the output
   folder (saida.h), its tags turned into printer commands: <ad> <ae> <ce> alignment, <da> large,
   <n> normal, <sl>N</sl> N line feeds. Returns 1. */
#include "saida.h"

int iImprimirTexto_DUAL_DarumaFramework(const char *texto, int tamanho)
{
    (void)tamanho;
    FILE *f = abrir_saida("DarumaFramework");
    if (!f)
        return -1;
    static const struct { const char *tag, *bytes; int n; } tags[] = {
        {"<ad>", "\x1bj\x02", 3}, {"<ae>", "\x1bj\x00", 3}, {"<ce>", "\x1bj\x01", 3},
        {"</ad>", "\x1bj\x00", 3}, {"</ae>", "\x1bj\x00", 3}, {"</ce>", "\x1bj\x00", 3},
        {"<da>", "\x1bW\x01\x1b" "d\x01", 6}, {"</da>", "\x1bW\x00\x1b" "d\x00", 6},
        {"<n>", "\x1bW\x00\x1b" "d\x00", 6}, {"</n>", "", 0},
    };
    const char *c = texto;
    while (*c) {
        int achou = 0;
        for (unsigned i = 0; i < sizeof tags / sizeof tags[0] && !achou; i++)
            if (strncmp(c, tags[i].tag, strlen(tags[i].tag)) == 0) {
                fwrite(tags[i].bytes, 1, tags[i].n, f);
                c += strlen(tags[i].tag);
                achou = 1;
            }
        if (achou)
            continue;
        if (strncmp(c, "<sl>", 4) == 0) {
            char *fim;
            long n = strtol(c + 4, &fim, 10);
            if (strncmp(fim, "</sl>", 5) == 0) {
                while (n-- > 0) fputc('\n', f);
                c = fim + 5;
                continue;
            }
        }
        const char *proximo = c + 1;
        while (*proximo && *proximo != '<') proximo++;
        escrever_texto(f, c, proximo - c);
        c = proximo;
    }
    fclose(f);
    return 1;
}
