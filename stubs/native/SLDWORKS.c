/* Stand-in for the SolidWorks process: a program named SLDWORKS that waits until it is ended.
   Its first argument names the document the SolidWorks stand-in opens first. */
#include <unistd.h>

int main(void) {
    for (;;) pause();
}
